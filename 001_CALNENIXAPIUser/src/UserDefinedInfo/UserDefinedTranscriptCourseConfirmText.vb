' Defines a schema-driven collection and item type for per-course confirmation text rows, keyed by
' organization, org unit, course code, language and start date. The list's InitializeClass
' resolves the concrete list and item types from their interfaces through App. InitializeSchema
' maps each property to a column of USR_TRN_COURSE_CONFIRM_TEXT. Fill loads rows by setting filter
' values and then calling the inherited Fill. Each item reads and writes its values through Getter
' and Setter, keyed by the property names the schema declares, so a property and its schema entry
' must use the same name.
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports Microsoft.VisualBasic

Namespace UserDefinedInfo

#Region "User Defined Transcript Course Confirm Text List"

    ''' <summary>
    ''' Typed wrapper over BusinessObjectCollection: it narrows the base indexer, Add, Remove and
    ''' CreateNew to IUserDefinedTranscriptCourseConfirmText and supplies the class setup and schema
    ''' the base collection works from.
    ''' </summary>
    <Serializable()> Public Class UserDefinedTranscriptCourseConfirmTextList
        Inherits BusinessObjectCollection
        Implements IUserDefinedTranscriptCourseConfirmTextList


#Region " Constructors "

        ''' <summary>
        ''' Parameterless constructor; it leaves all setup to the base class and the overrides
        ''' below.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' Passes the organization and org unit straight to the base collection.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        ''' <summary>
        ''' Named child list owned by a parent business object; a non-empty Name given here survives
        ''' InitializeClass.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor needed by the Serializable attribute; the base class
        ''' restores the state.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " IBusinessObject Implementation "

        ''' <summary>
        ''' Sets the identity and type mapping that the base collection uses when creating and
        ''' casting items.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' Only an empty name is replaced with the default, so a name passed in by a caller is
            ' kept.
            If Name.Length = 0 Then
                Name = "UserDefinedTranscriptCourseConfirmTextList"
            End If
            ' Namespace code for this business object.
            CALNENIXNamespace = Enumerations.NamespaceEnum.USR_TRN_COURSE_TEXT_INFO

            ' The concrete list and item types come from App.GetAPITypeForInterface rather than
            ' being hard-coded, so whatever type App maps to each interface is what the base
            ' collection instantiates.
            _ListInterface = GetType(IUserDefinedTranscriptCourseConfirmTextList)
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedTranscriptCourseConfirmText)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)

        End Sub

#End Region

#Region " Default Item (Indexer ) "

        ''' <summary>
        ''' Unlike a typical indexer, an out-of-range index yields Nothing instead of an exception,
        ''' so callers must check the result; for example, with 3 items, Item(3) and Item(-1) both
        ''' return Nothing.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedTranscriptCourseConfirmText Implements IUserDefinedTranscriptCourseConfirmTextList.Item
            Get
                If nIndex >= 0 And nIndex < Items.Count() Then
                    ' Casts the base item to the item interface; the cast succeeds only if the
                    ' stored object implements it.
                    Return CType(MyBase.Item(nIndex), IUserDefinedTranscriptCourseConfirmText)
                End If
                Return Nothing
            End Get
        End Property

#End Region

#Region " Fill "

        ''' <summary>
        ''' Loads the rows for one full key (org, org unit, course, language, start date) by
        ''' translating the arguments into filter entries keyed by schema property names, not column
        ''' names.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal CourseCode As String, ByVal Language As String, ByVal StartDate As System.DateTime) Implements IUserDefinedTranscriptCourseConfirmTextList.Fill
            ' Clears any earlier criteria first; without this, filters from a previous Fill would
            ' combine with the new ones.
            Filter.Reset()
            Filter.Add("OrganizationId", OrganizationId)
            Filter.Add("OrganizationUnitId", OrganizationUnitId)
            Filter.Add("CourseCode", CourseCode)
            Filter.Add("Language", Language)
            ' The date becomes a string through CStr, which formats it with the current culture; a
            ' value whose time is midnight gives only the date part.
            Filter.Add("StartDate", CStr(StartDate))

            ' The inherited parameterless Fill runs the query using the filter built above.
            Fill()
        End Sub

#End Region

#Region " Add "

        ''' <summary>
        ''' Returns Count - 1 as the new item's index, which is its position only when the base Add
        ''' appends at the end; AddNew relies on that index.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedTranscriptCourseConfirmText) As Integer Implements IUserDefinedTranscriptCourseConfirmTextList.Add
            MyBase.Add(Item)
            Return (Count - 1)
        End Function

        ''' <summary>
        ''' Creates, appends and returns the new item in one call: CreateNew builds it, Add gives
        ''' its index, and the indexer fetches it back.
        ''' </summary>
        Public Overridable Overloads Function AddNew() As IUserDefinedTranscriptCourseConfirmText Implements IUserDefinedTranscriptCourseConfirmTextList.AddNew
            Return Item(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Builds an item through the base factory without adding it to the list; the caller
        ''' decides whether to add it.
        ''' </summary>
        Public Overloads Function CreateNew() As IUserDefinedTranscriptCourseConfirmText Implements IUserDefinedTranscriptCourseConfirmTextList.CreateNew
            Dim oItem As IUserDefinedTranscriptCourseConfirmText = CType(MyBase.BaseCreateNew(), IUserDefinedTranscriptCourseConfirmText)
            ' Stamps the creation time at the moment the item is made, overriding the AddedOn
            ' default stored in the schema.
            oItem.AddedOn = System.DateTime.Now
            Return oItem
        End Function

#End Region

#Region " Remove "

        ''' <summary>
        ''' Delegates to the base removal; the wrapper only narrows the parameter type.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedTranscriptCourseConfirmText) Implements IUserDefinedTranscriptCourseConfirmTextList.Remove
            MyBase.Remove(Item)
        End Sub

#End Region

#Region " Schema "

        ''' <summary>
        ''' Describes the table, columns and key that the base collection uses to load and save
        ''' items, then registers that description with Schemas.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim oSchema As ISchema
            oSchema = New Schema()
            ' The schema is named after the list interface's full name.
            oSchema.Name = _ListInterface.FullName
            oSchema.ItemCaption = "Course Confirmation Text"
            oSchema.TableName = "USR_TRN_COURSE_CONFIRM_TEXT"
            oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
            ' One property-info object is reused for each string column; each New gives a fresh
            ' instance, so every schema.Add receives a distinct entry.
            Dim oValuePropertyInfo As StringValuePropertyInfo

            oValuePropertyInfo = New StringValuePropertyInfo
            With oValuePropertyInfo
                .Name = "OrganizationId"
                .ColumnName = "ORG_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Org Id"
                .Description = "Org Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition orders the key columns; OrganizationId, OrganizationUnitId,
                ' CourseCode, Language and StartDate hold positions 1, 2, 3, 4 and 6, and 0 marks
                ' a non-key column.
                .KeyPosition = 1
                .AccessModifier = Enumerations.AccessModifiers.Override
                .MaxLength = 8000
            End With
            oSchema.Add(oValuePropertyInfo)


            oValuePropertyInfo = New StringValuePropertyInfo
            With oValuePropertyInfo
                .Name = "OrganizationUnitId"
                .ColumnName = "ORG_UNIT_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Org Unit Id"
                .Description = "Org Unit Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = Enumerations.AccessModifiers.Override
                .MaxLength = 8000
            End With
            oSchema.Add(oValuePropertyInfo)


            oValuePropertyInfo = New StringValuePropertyInfo
            With oValuePropertyInfo
                .Name = "CourseCode"
                .ColumnName = "COURSE_CODE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Course Code"
                .Description = "Course Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = Enumerations.AccessModifiers.Override
                ' CourseCode is limited to 24 characters, far shorter than the 8000 allowed for
                ' the two organization ids.
                .MaxLength = 24
            End With
            oSchema.Add(oValuePropertyInfo)


            ' Language is stored as a code column whose type is AppLanguage, so the item exposes
            ' it as an ICode rather than a plain string.
            Dim oCodePropertyInfo As CodePropertyInfo
            oCodePropertyInfo = New CodePropertyInfo
            With oCodePropertyInfo
                .Name = "Language"
                .ColumnName = "LANGUAGE"
                .Type = GetType(AppLanguage)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Language"
                .Description = "Language"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 4
                .AccessModifier = Enumerations.AccessModifiers.Override
            End With
            oSchema.Add(oCodePropertyInfo)


            ' ConfirmText is optional and sets no MaxLength, unlike the other string columns.
            oValuePropertyInfo = New StringValuePropertyInfo
            With oValuePropertyInfo
                .Name = "ConfirmText"
                .ColumnName = "CONFIRM_TEXT"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Confirm Text"
                .Description = "Confirm Text"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Override
            End With
            oSchema.Add(oValuePropertyInfo)

            Dim oDateValuePropertyInfo As DateValuePropertyInfo

            ' StartDate is required and forms part of the key, so the same course and language can
            ' hold several texts that differ by start date; Fill selects one of them.
            oDateValuePropertyInfo = New DateValuePropertyInfo
            With oDateValuePropertyInfo
                .Name = "StartDate"
                .ColumnName = "START_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Start Date"
                .Description = "Start Date"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 6
                .AccessModifier = Enumerations.AccessModifiers.Override
            End With
            oSchema.Add(oDateValuePropertyInfo)

            ' EndDate is optional and not part of the key.
            oDateValuePropertyInfo = New DateValuePropertyInfo
            With oDateValuePropertyInfo
                .Name = "EndDate"
                .ColumnName = "END_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "End Date"
                .Description = "End Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Override
            End With
            oSchema.Add(oDateValuePropertyInfo)



            ' AddedBy is required, but CreateNew does not set it, so it must be given a value
            ' before the item is saved.
            oValuePropertyInfo = New StringValuePropertyInfo
            With oValuePropertyInfo
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Override
                .MaxLength = 20
            End With
            oSchema.Add(oValuePropertyInfo)

            oDateValuePropertyInfo = New DateValuePropertyInfo
            With oDateValuePropertyInfo
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Override
                ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to
                ' the moment each item is created.
                .DefaultValue = System.DateTime.Now
            End With
            oSchema.Add(oDateValuePropertyInfo)

            oValuePropertyInfo = New StringValuePropertyInfo
            With oValuePropertyInfo
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Override
                .MaxLength = 20
            End With
            oSchema.Add(oValuePropertyInfo)

            oDateValuePropertyInfo = New DateValuePropertyInfo
            With oDateValuePropertyInfo
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Override
            End With
            oSchema.Add(oDateValuePropertyInfo)

            ' ConcurrencyId is required, defaults to 0 and is limited to the range 0 through
            ' 999999999999.
            Dim oLongValuePropertyInfo As LongValuePropertyInfo
            oLongValuePropertyInfo = New LongValuePropertyInfo
            With oLongValuePropertyInfo
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Override
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            oSchema.Add(oLongValuePropertyInfo)

            Dim oCodeParameter As ICodeParameter

            ' Category is required and typed as AppCode; it is not part of the key.
            oCodePropertyInfo = New CodePropertyInfo
            With oCodePropertyInfo
                .Name = "Category"
                .ColumnName = "CATEGORY"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Category"
                .Description = "Category"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Override

                ' Both parameters, Subsystem TRN and Type COURSE_TEXT_CATEGORY, are attached to
                ' the Category code property.
                oCodeParameter = New CodeParameter("Subsystem", "TRN", False)
                .Parameters.Add(oCodeParameter)
                oCodeParameter = New CodeParameter("Type", "COURSE_TEXT_CATEGORY", False)
                .Parameters.Add(oCodeParameter)
            End With
            oSchema.Add(oCodePropertyInfo)

            ' The schema takes effect only once it is added to Schemas; a property added to the
            ' item class without an entry here has no column mapping.
            Schemas.Add(oSchema)
        End Sub

        ''' <summary>
        ''' Get the list of PropertyDescriptors. If a custom "PropertyDescriptors" method is available in the business object interface 
        ''' then that is executed instead of this method.
        ''' </summary> 
        Public Overloads Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            ' Works on the concrete item type that App maps to the item interface, the same
            ' mapping InitializeClass uses.
            Dim objectType As Type
            objectType = App.GetAPITypeForInterface(GetType(IUserDefinedTranscriptCourseConfirmText))

            Dim objectMI As Reflection.MethodInfo
            ' FlattenHierarchy together with Static and Public also finds a public shared
            ' PropertyDescriptors declared on a base class of the item type.
            objectMI = objectType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)

            If objectMI Is Nothing Then
                ' Without such a method, the descriptors are the ordinary component-model
                ' properties of the concrete item type.
                Return TypeDescriptor.GetProperties(objectType)
            Else
                ' A shared method is invoked with no target and no arguments; its Object result is
                ' converted implicitly, so a return value that is not a
                ' PropertyDescriptorCollection fails with a cast error at run time.
                Return objectMI.Invoke(Nothing, Nothing)
            End If
        End Function

#End Region

    End Class
#End Region

    ''' <summary>
    ''' One confirmation-text row; every property reads or writes the underlying value by schema
    ''' property name through the base Getter and Setter.
    ''' </summary>
    <Serializable()> Public Class UserDefinedTranscriptCourseConfirmText
        Inherits BusinessObject
        Implements IUserDefinedTranscriptCourseConfirmText

#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Item attached to a collection but without a data row yet.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Item bound to an existing data row of the collection, as when rows are loaded by Fill.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Item built directly from a schema rather than from a collection.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' The string passed to Getter and Setter must match a schema property Name exactly; the
        ''' same holds for every property below.
        ''' </summary>
        Public Overridable Property OrganizationId() As String Implements IUserDefinedTranscriptCourseConfirmText.OrganizationId
            Get
                Return Getter("OrganizationId")
            End Get
            Set(ByVal Value As String)
                Setter("OrganizationId", Value)
            End Set
        End Property

        Public Overridable Property OrganizationUnitId() As String Implements IUserDefinedTranscriptCourseConfirmText.OrganizationUnitId
            Get
                Return Getter("OrganizationUnitId")
            End Get
            Set(ByVal Value As String)
                Setter("OrganizationUnitId", Value)
            End Set
        End Property

        Public Overridable Property CourseCode() As String Implements IUserDefinedTranscriptCourseConfirmText.CourseCode
            Get
                Return Getter("CourseCode")
            End Get
            Set(ByVal Value As String)
                Setter("CourseCode", Value)
            End Set
        End Property

        ''' <summary>
        ''' Exposes the Language code as an ICode object.
        ''' </summary>
        Public Overridable Property Language() As ICode Implements IUserDefinedTranscriptCourseConfirmText.Language
            Get
                Return Getter("Language")
            End Get
            Set(ByVal Value As ICode)
                Setter("Language", Value)
            End Set
        End Property

        ''' <summary>
        ''' String view of Language: the getter returns the code text, or an empty string when no
        ''' code is set.
        ''' </summary>
        Public Overridable Property LanguageString() As String Implements IUserDefinedTranscriptCourseConfirmText.LanguageString
            Get
                Dim oItem As ICode = Getter("Language")
                If oItem Is Nothing Then Return ""
                Return oItem.Code
            End Get
            Set(ByVal Value As String)
                ' Looks the string up in the code list reached through the current Language value,
                ' so Language must already hold a code; if it is Nothing, the lookup raises a
                ' NullReferenceException.
                Language = Me.Language.List.Item(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property ConfirmText() As String Implements IUserDefinedTranscriptCourseConfirmText.ConfirmText
            Get
                Return Getter("ConfirmText")
            End Get
            Set(ByVal Value As String)
                Setter("ConfirmText", Value)
            End Set
        End Property

        Public Overridable Property StartDate() As System.DateTime Implements IUserDefinedTranscriptCourseConfirmText.StartDate
            Get
                Return Getter("StartDate")
            End Get
            Set(ByVal Value As System.DateTime)
                Setter("StartDate", Value)
            End Set
        End Property

        Public Overridable Property EndDate() As System.DateTime Implements IUserDefinedTranscriptCourseConfirmText.EndDate
            Get
                Return Getter("EndDate")
            End Get
            Set(ByVal Value As System.DateTime)
                Setter("EndDate", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedTranscriptCourseConfirmText.AddedBy
            Get
                Return Getter("AddedBy")
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' CreateNew sets this value when the item is created.
        ''' </summary>
        Public Overridable Property AddedOn() As System.DateTime Implements IUserDefinedTranscriptCourseConfirmText.AddedOn
            Get
                Return Getter("AddedOn")
            End Get
            Set(ByVal Value As System.DateTime)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedTranscriptCourseConfirmText.ChangedBy
            Get
                Return Getter("ChangedBy")
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As System.DateTime Implements IUserDefinedTranscriptCourseConfirmText.ChangedOn
            Get
                Return Getter("ChangedOn")
            End Get
            Set(ByVal Value As System.DateTime)
                Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Stored as Int64 within the range declared in the schema.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As System.Int64 Implements IUserDefinedTranscriptCourseConfirmText.ConcurrencyId
            Get
                Return Getter("ConcurrencyId")
            End Get
            Set(ByVal Value As System.Int64)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        Public Overridable Property Category() As ICode Implements IUserDefinedTranscriptCourseConfirmText.Category
            Get
                Return Getter("Category")
            End Get
            Set(ByVal Value As ICode)
                Setter("Category", Value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as LanguageString, applied to the Category code.
        ''' </summary>
        Public Overridable Property CategoryString() As String Implements IUserDefinedTranscriptCourseConfirmText.CategoryString
            Get
                Dim oItem As ICode = Getter("Category")
                If oItem Is Nothing Then Return ""
                Return oItem.Code
            End Get
            Set(ByVal Value As String)
                ' The lookup goes through the list of the current Category value, so a Category
                ' must already be set before a string can be assigned.
                Category = Me.Category.List.Item(Value).ToCodeObject
            End Set
        End Property


#End Region

    End Class

End Namespace
