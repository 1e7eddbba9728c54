' Defines three business objects over a table-driven base: a survey publish-date record, a
' collection of survey questionnaire links, and the link record that collection holds. Every
' property reads and writes through the base Getter and Setter by a string name, so each name must
' match a property Name in a schema; for the link collection that schema is built in
' InitializeSchema and maps each name to a column of USR_SURVEY_QUEST_LINK. InitializeClass has to
' run before InitializeSchema, because the schema takes its name from the list interface that
' InitializeClass records. Links are loaded by Fill using the four key values and added through
' AddNew, which chains CreateNew, Add and Item.
Imports CALNENIX.API
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo


    ''' <summary>
    ''' Holds one survey publish-date record: the survey code and year it belongs to, the publish
    ''' date, questionnaire start and end dates, three flags, the audit fields and two related
    ''' product collections. Each property is a thin typed wrapper over the base Getter and Setter,
    ''' converting on read with CDate, CStr, CLng or CBool.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSurveyPublishDate
        Inherits Core.BusinessObject
        Implements IUserDefinedSurveyPublishDate

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Creates an item owned by Container with no backing DataRow; the overload that also takes
        ''' a DataRow wraps an existing row instead.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Builds the object from a schema directly, without a container.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

#Region " Constructors for .Net Serialization "

        ''' <summary>
        ''' Serialization constructor that the formatter calls to rebuild the object; all restoring
        ''' of state is left to the base.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

        ''' <summary>
        ''' The survey is held as a code object; its plain text form is exposed separately through
        ''' SurveyCodeString.
        ''' </summary>
        Public Overridable Property SurveyCode() As ICode Implements IUserDefinedSurveyPublishDate.SurveyCode
            Get
                Return DirectCast(Getter("SurveyCode"), Core.ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("SurveyCode", Value)
            End Set
        End Property

        Public Overridable Property SurveyCodeString() As String Implements IUserDefinedSurveyPublishDate.SurveyCodeString
            Get
                ' Reads the raw value rather than going through SurveyCode, so an unset code gives
                ' an empty string instead of a null reference.
                Dim sRet As Core.ICode = DirectCast(Getter("SurveyCode"), Core.ICode)
                If sRet Is Nothing Then Return String.Empty Else Return sRet.Code
            End Get
            Set(ByVal Value As String)
                ' Resolves Value through the list of the code object currently held and stores the
                ' matching entry, so a code must already be present; calling List on Nothing
                ' throws.
                Me.SurveyCode = Me.SurveyCode.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Year is text in this record, while the link record and its schema hold Year as an
        ''' Integer, so comparing the two needs a conversion.
        ''' </summary>
        Public Overridable Property Year() As String Implements IUserDefinedSurveyPublishDate.Year
            Get
                Return CStr(Getter("Year"))
            End Get
            Set(ByVal Value As String)
                Setter("Year", Value)
            End Set
        End Property

        Public Overridable Property PublishDate() As Date Implements IUserDefinedSurveyPublishDate.PublishDate
            Get
                Return CDate(Getter("PublishDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("PublishDate", Value)
            End Set
        End Property

        Public Overridable Property Note() As String Implements IUserDefinedSurveyPublishDate.Note
            Get
                Return CStr(Getter("Note"))
            End Get
            Set(ByVal Value As String)
                Setter("Note", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedSurveyPublishDate.AddedBy
            Get
                Return CStr(Getter("AddedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedSurveyPublishDate.AddedOn
            Get
                Return CDate(Getter("AddedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedSurveyPublishDate.ChangedBy
            Get
                Return CStr(Getter("ChangedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedSurveyPublishDate.ChangedOn
            Get
                Return CDate(Getter("ChangedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Carried as a Long; in the link schema the same field is required, defaults to 0 and is
        ''' limited to 0 through 999999999999.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSurveyPublishDate.ConcurrencyId
            Get
                Return CLng(Getter("ConcurrencyId"))
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        Public Overridable Property CodaLink() As String Implements IUserDefinedSurveyPublishDate.CodaLink
            Get
                Return CStr(Getter("CodaLink"))
            End Get
            Set(ByVal Value As String)
                Setter("CodaLink", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter and setter do not compare QuestStartDate with QuestEndDate; any ordering
        ''' between them is left to callers or base validation.
        ''' </summary>
        Public Overridable Property QuestStartDate() As Date Implements IUserDefinedSurveyPublishDate.QuestStartDate
            Get
                Return CDate(Getter("QuestStartDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("QuestStartDate", Value)
            End Set
        End Property

        Public Overridable Property QuestEndDate() As Date Implements IUserDefinedSurveyPublishDate.QuestEndDate
            Get
                Return CDate(Getter("QuestEndDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("QuestEndDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' CodaFlag, ParticipantEmailFlag and NonparticipantEmailFlag are stored separately and
        ''' none of these setters changes another.
        ''' </summary>
        Public Overridable Property CodaFlag() As Boolean Implements IUserDefinedSurveyPublishDate.CodaFlag
            Get
                Return CBool(Getter("CodaFlag"))
            End Get
            Set(ByVal value As Boolean)
                Setter("CodaFlag", value)
            End Set
        End Property

        Public Overridable Property ParticipantEmailFlag() As Boolean Implements IUserDefinedSurveyPublishDate.ParticipantEmailFlag
            Get
                Return CBool(Getter("ParticipantEmailFlag"))
            End Get
            Set(ByVal value As Boolean)
                Setter("ParticipantEmailFlag", value)
            End Set
        End Property

        Public Overridable Property NonparticipantEmailFlag() As Boolean Implements IUserDefinedSurveyPublishDate.NonparticipantEmailFlag
            Get
                Return CBool(Getter("NonparticipantEmailFlag"))
            End Get
            Set(ByVal value As Boolean)
                Setter("NonparticipantEmailFlag", value)
            End Set
        End Property

#Region " Method Code "

#End Region

#Region " Relations "
        ''' <summary>
        ''' Related collections are fetched by relation name through Getter and have no setter, so
        ''' callers change their contents rather than replace them; Bindable marks them for data
        ''' binding.
        ''' </summary>
        <ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedSurveyCodaProducts() As IUserDefinedSurveyCodaProducts
            Get
                Return DirectCast(Getter("UserDefinedSurveyCodaProducts"), IUserDefinedSurveyCodaProducts)
            End Get
        End Property
        <ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedSurveyUtProducts() As IUserDefinedSurveyUtProducts
            Get
                Return DirectCast(Getter("UserDefinedSurveyUtProducts"), IUserDefinedSurveyUtProducts)
            End Get
        End Property
#End Region

#Region " Formulas "

#End Region

#Region " Methods "

#End Region

#Region " Non-Generated Code "

#End Region

    End Class

    ''' <summary>
    ''' Collection of questionnaire links backed by USR_SURVEY_QUEST_LINK. It wires its list and
    ''' item types in InitializeClass, describes the table in InitializeSchema, and loads rows for
    ''' one customer, subcustomer, survey and year through Fill.
    ''' </summary>
    <Serializable()>
    Public Class UserDefinedSurveyQuestLinks
        Inherits Core.BusinessObjectCollection
        Implements IUserDefinedSurveyQuestLinks

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Scopes the collection to an organization and organization unit, which the base handles.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Creates the collection as a named child of ParentObject; InitializeClass keeps a name
        ''' given here.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Protected Overrides Sub InitializeClass()
            ' The length check keeps a name already set by the named constructor and only applies
            ' the default when the name is empty.
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedSurveyQuestLinks"
            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User_UserDefinedInfo
            ' The concrete list and item types come from App.GetAPITypeForInterface, so whatever
            ' type App maps each interface to is the one used. _ListInterface must be set before
            ' InitializeSchema runs, because the schema is named after its FullName.
            _ListInterface = GetType(IUserDefinedSurveyQuestLinks)
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSurveyQuestLink)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#Region " Constructors for .Net Serialization "

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " ILink "

        ''' <summary>
        ''' Out-of-range indexes return Nothing rather than throwing. With three items, indexes 0 to
        ''' 2 return items and both -1 and 3 return Nothing, so callers must check the result.
        ''' </summary>
        Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyQuestLink Implements IUserDefinedSurveyQuestLinks.Item
            Get
                ' And evaluates both comparisons, which does no harm here because neither has side
                ' effects.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return DirectCast(MyBase.Item(nIndex), IUserDefinedSurveyQuestLink)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Replaces any earlier filter with exactly the four key columns of the schema, so the
        ''' result covers one customer, subcustomer, survey and year. Integers are passed as text:
        ''' SubcustomerId 0 becomes "0" and Year 12 becomes "12". The parameterless Fill then loads
        ''' using this filter.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal SurveyCode As String, ByVal Year As Integer) Implements IUserDefinedSurveyQuestLinks.Fill
            ' Resetting first stops criteria from a previous Fill from combining with the new ones
            ' and narrowing the result.
            Me.Filter.Reset()
            Me.Filter.Add("MasterCustomerId", MasterCustomerId)
            Me.Filter.Add("SubcustomerId", CStr(SubcustomerId))
            Me.Filter.Add("SurveyCode", SurveyCode)
            Me.Filter.Add("Year", CStr(Year))
            Me.Fill()
        End Sub

        ''' <summary>
        ''' Adds through the base, then reports Count - 1 as the new index. With two items already
        ''' held, it returns 2, which is the new item's position when the base appends at the end.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSurveyQuestLink) As Integer Implements IUserDefinedSurveyQuestLinks.Add
            Call MyBase.Add(DirectCast(Item, IBusinessObject))
            Return Me.Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSurveyQuestLink Implements IUserDefinedSurveyQuestLinks.AddNew
            ' CreateNew builds an unattached item, Add places it and returns its index, and Item
            ' reads it back, so the result is the object the collection now holds.
            Return Me.Item(Me.Add(Me.CreateNew))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSurveyQuestLink Implements IUserDefinedSurveyQuestLinks.CreateNew
            ' The object from BaseCreateNew is cast to the item interface; DirectCast throws if
            ' the registered item type does not implement IUserDefinedSurveyQuestLink.
            Dim newItem As IUserDefinedSurveyQuestLink = DirectCast(MyBase.BaseCreateNew(), IUserDefinedSurveyQuestLink)
            ' AddedOn is assigned after the base returns, so each new item carries the time of its
            ' own creation whatever value it held before.
            newItem.AddedOn = Date.Now
            Return newItem
        End Function

        ''' <summary>
        ''' Removal is delegated to the base, passing the item as an IBusinessObject.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSurveyQuestLink) Implements IUserDefinedSurveyQuestLinks.Remove
            MyBase.Remove(DirectCast(Item, IBusinessObject))
        End Sub

#End Region

        ''' <summary>
        ''' Describes the table behind the collection in one schema named after the list interface.
        ''' The four key columns take KeyPosition 1 to 4 in the order MasterCustomerId,
        ''' SubcustomerId, SurveyCode, Year, the same four values Fill filters on; the link and
        ''' audit columns carry KeyPosition 0. Each Name must match the string that
        ''' UserDefinedSurveyQuestLink passes to Getter and Setter, and ColumnName ties it to a
        ''' database column.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim aAddedBy As StringValuePropertyInfo
            Dim aAddedOn As DateValuePropertyInfo
            Dim aChangedBy As StringValuePropertyInfo
            Dim aChangedOn As DateValuePropertyInfo
            Dim aConcurrencyId As LongValuePropertyInfo
            Dim aMasterCustomerId As StringValuePropertyInfo
            Dim aSchema As ISchema = New Schema
            ' Reads _ListInterface, which InitializeClass sets, so InitializeClass has to run
            ' before this method.
            aSchema.Name = _ListInterface.FullName
            aSchema.ItemCaption = "Survey Questionaire Link"
            aSchema.TableName = "USR_SURVEY_QUEST_LINK"
            aSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            aMasterCustomerId = New StringValuePropertyInfo
            Dim aQuestLink As StringValuePropertyInfo
            Dim aSubcustomerId As IntegerValuePropertyInfo
            Dim aSurveyCode As CodePropertyInfo
            Dim aYear As IntegerValuePropertyInfo

            ' First key column: required text of at most 12 characters.
            With aMasterCustomerId
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Blocked
                .MaxLength = 12
            End With
            aSchema.Add(aMasterCustomerId)

            aSubcustomerId = New IntegerValuePropertyInfo
            With aSubcustomerId
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Blocked
                ' Defaults to 0 and accepts only 0 through 999, so a row with no explicit
                ' subcustomer is stored under 0.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            aSchema.Add(aSubcustomerId)

            aSurveyCode = New CodePropertyInfo
            With aSurveyCode
                .Name = "SurveyCode"
                .ColumnName = "SURVEY_CODE"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Survey Code"
                .Description = "Survey Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.Blocked
                ' These two parameters limit valid values to codes listed under subsystem USR and
                ' type SURVEY_CODE.
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "SURVEY_CODE", False))
            End With
            aSchema.Add(aSurveyCode)

            aYear = New IntegerValuePropertyInfo
            With aYear
                .Name = "Year"
                .ColumnName = "YEAR"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Year"
                .Description = "Year"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 4
                .AccessModifier = AccessModifiers.Blocked
                ' Year has only a wide range check, from -999999999 to 999999999, so any year
                ' value passes.
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            aSchema.Add(aYear)

            aQuestLink = New StringValuePropertyInfo
            With aQuestLink
                .Name = "QuestLink"
                .ColumnName = "QUEST_LINK"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Questionaire Link"
                .Description = "Questionaire Link"
                .IsValueType = True
                ' The link text itself is optional, not part of the key, and limited to 255
                ' characters.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Blocked
                .MaxLength = 255
            End With
            aSchema.Add(aQuestLink)

            aAddedBy = New StringValuePropertyInfo
            With aAddedBy
                .Name = "AddedBy"
                ' Audit properties map to columns with other names: AddedBy to ADDOPER, AddedOn to
                ' ADDDATE, ChangedBy to MODOPER and ChangedOn to MODDATE.
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' AddedBy is required, but CreateNew sets only AddedOn, so AddedBy has to be
                ' supplied by the caller or the base.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Blocked
                .MaxLength = 20
            End With
            aSchema.Add(aAddedBy)

            aAddedOn = New DateValuePropertyInfo
            With aAddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Blocked
                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the
                ' time each row is created.
                .DefaultValue = Date.Now
            End With
            aSchema.Add(aAddedOn)

            aChangedBy = New StringValuePropertyInfo
            With aChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' Modification fields are optional, so a newly added row can leave them empty.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Blocked
                .MaxLength = 20
            End With
            aSchema.Add(aChangedBy)

            aChangedOn = New DateValuePropertyInfo
            With aChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Blocked
            End With
            aSchema.Add(aChangedOn)

            aConcurrencyId = New LongValuePropertyInfo
            With aConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Blocked
                ' Defaults to 0 and is limited to 0 through 999999999999.
                .DefaultValue = 0
                .MinValue = 0L
                .MaxValue = 999999999999L
            End With
            aSchema.Add(aConcurrencyId)

            ' The schema is registered only after every property has been added to it.
            Schemas.Add(aSchema)
        End Sub

#Region " Collection Property Descriptors "

        ''' <summary>
        ''' Resolves the registered item type and prefers a public static PropertyDescriptors method
        ''' on it, including inherited ones through FlattenHierarchy. If there is none, it falls
        ''' back to TypeDescriptor.GetProperties on that type, so a registered subtype can supply
        ''' its own descriptors.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As ComponentModel.PropertyDescriptorCollection
            Dim aMethod As System.Reflection.MethodInfo
            Dim aType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedSurveyQuestLink))
            aMethod = aType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
            If aMethod Is Nothing Then
                Return ComponentModel.TypeDescriptor.GetProperties(aType)
            Else
                ' Invoked as a static method with no target and no arguments; the result is cast
                ' to PropertyDescriptorCollection.
                Return DirectCast(aMethod.Invoke(Nothing, Nothing), ComponentModel.PropertyDescriptorCollection)
            End If
        End Function

#End Region

#Region " Non-Generated Code "

#End Region

    End Class

    ''' <summary>
    ''' One questionnaire link row, keyed by customer, subcustomer, survey code and year. Each
    ''' property name used with Getter and Setter matches a Name in the collection's schema, so
    ''' renaming one side alone breaks the mapping.
    ''' </summary>
    <Serializable()>
    Public Class UserDefinedSurveyQuestLink
        Inherits Core.BusinessObject
        Implements IUserDefinedSurveyQuestLink

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

#Region " Constructors for .Net Serialization "

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

        ''' <summary>
        ''' Key property; values must fit the schema limits, here at most 12 characters.
        ''' </summary>
        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedSurveyQuestLink.MasterCustomerId
            Get
                Return CStr(Getter("MasterCustomerId"))
            End Get
            Set(ByVal Value As String)
                Setter("MasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedSurveyQuestLink.SubcustomerId
            Get
                Return CInt(Getter("SubcustomerId"))
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property SurveyCode() As ICode Implements IUserDefinedSurveyQuestLink.SurveyCode
            Get
                Return DirectCast(Getter("SurveyCode"), Core.ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("SurveyCode", Value)
            End Set
        End Property

        Public Overridable Property SurveyCodeString() As String Implements IUserDefinedSurveyQuestLink.SurveyCodeString
            Get
                ' Reads the raw value, so a missing code gives an empty string instead of a null
                ' reference.
                Dim sRet As Core.ICode = DirectCast(Getter("SurveyCode"), Core.ICode)
                If sRet Is Nothing Then Return String.Empty Else Return sRet.Code
            End Get
            Set(ByVal Value As String)
                ' Looks Value up in the list of the code object currently held, so a code must
                ' already be set; calling List on Nothing throws.
                Me.SurveyCode = Me.SurveyCode.List(Value).ToCodeObject
            End Set
        End Property

        ''' <summary>
        ''' Stored as an Integer, matching the Integer Year in the schema and in Fill.
        ''' </summary>
        Public Overridable Property Year() As Integer Implements IUserDefinedSurveyQuestLink.Year
            Get
                Return CInt(Getter("Year"))
            End Get
            Set(ByVal Value As Integer)
                Setter("Year", Value)
            End Set
        End Property

        Public Overridable Property QuestLink() As String Implements IUserDefinedSurveyQuestLink.QuestLink
            Get
                Return CStr(Getter("QuestLink"))
            End Get
            Set(ByVal Value As String)
                Setter("QuestLink", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedSurveyQuestLink.AddedBy
            Get
                Return CStr(Getter("AddedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' CreateNew stamps this with the current time when the item is made through the
        ''' collection.
        ''' </summary>
        Public Overridable Property AddedOn() As Date Implements IUserDefinedSurveyQuestLink.AddedOn
            Get
                Return CDate(Getter("AddedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedSurveyQuestLink.ChangedBy
            Get
                Return CStr(Getter("ChangedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedSurveyQuestLink.ChangedOn
            Get
                Return CDate(Getter("ChangedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSurveyQuestLink.ConcurrencyId
            Get
                Return CLng(Getter("ConcurrencyId"))
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

#Region " Method Code "

#End Region
    End Class

End Namespace
