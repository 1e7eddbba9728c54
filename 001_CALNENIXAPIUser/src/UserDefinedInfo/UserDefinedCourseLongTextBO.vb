' Defines a list class and an item class for per-course long text records stored in the
' USR_COURSE_LONG_TEXT table, where each record is keyed by organization, organization unit,
' course code and language. InitializeClass looks up the concrete list and item types from their
' interfaces through [Global].App, and InitializeSchema then builds the schema that links each
' item property name to a column. Fill puts the four key values into the filter and runs the
' parameterless Fill. Items read and write every value by property-name string through the base
' Getter and Setter, so those strings must match the schema's Name entries exactly. AddNew creates
' an item with CreateNew, appends it, and returns it by its new index.
Imports System.Runtime.Serialization
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.Shared


Namespace UserDefinedInfo
    #Region "List Class"

    <Serializable()> Public Class UserDefinedCourseLongTextList
            Inherits BusinessObjectCollection
            Implements IUserDefinedCourseLongTextList

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' A name that is already set is kept, and the default name is used only when Name is
        ''' empty. The list and item types come from whatever type App returns for each interface,
        ''' not from the classes in this namespace.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Me.Name.Length = 0 Then
                Me.Name = "UserDefinedCourseLongTextList"
            End If

            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
            ' InitializeSchema reads _ListInterface for the schema name, so this assignment has to
            ' happen before the schema is built.
            _ListInterface = GetType(IUserDefinedCourseLongTextList)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedCourseLongText)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

        End Sub

        ''' <summary>
        ''' An index outside 0 to Count - 1 returns Nothing instead of throwing. For example, with 3
        ''' items both Item(3) and Item(-1) return Nothing. Shadows hides the base indexer so that
        ''' callers get the typed interface.
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseLongText Implements IUserDefinedCourseLongTextList.Item
            Get
                If (nIndex >= 0 And nIndex < Me.Items.Count) Then
                    Return DirectCast(MyBase.Item(nIndex), IUserDefinedCourseLongText)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Fills the User Defined Course Long Text with the provided info
        ''' </summary>
        ''' <param name="OrganizationId">The Id of the organization</param>
        ''' <param name="OrganizationUnitId">The Id of the organization unit</param>
        ''' <param name="CourseCode">The course code</param>
        ''' <param name="Language">The language</param>
        Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal CourseCode As String, ByVal Language As String) Implements IUserDefinedCourseLongTextList.Fill
            ' The filter is reset before the keys are added, so each call starts clean instead of
            ' adding to entries from an earlier Fill.
            Filter.Reset()

            ' Filter keys use the schema property names (OrganizationId and so on), not the column
            ' names such as ORG_ID.
            Filter.Add("OrganizationId", OrganizationId)
            Filter.Add("OrganizationUnitId", OrganizationUnitId)
            Filter.Add("CourseCode", CourseCode)
            Filter.Add("Language", Language)
            ' The parameterless Fill runs with the four key filters set above.
            Me.Fill()
        End Sub

        ''' <summary>
        ''' The return value is Count - 1 after the base Add, which is the last position. For
        ''' example, adding to a list of 2 items returns 2, and AddNew passes that number to Item.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCourseLongText) As Integer Implements IUserDefinedCourseLongTextList.Add
            MyBase.Add(Item)
            Return Me.Count - 1
        End Function

        Public Overridable Function AddNew() As IUserDefinedCourseLongText Implements IUserDefinedCourseLongTextList.AddNew
            ' CreateNew only builds the item. This chain appends it with Add and then reads it
            ' back by the returned index.
            Return Me.Item(Me.Add(Me.CreateNew))
        End Function

    Public Function CreateNew() As IUserDefinedCourseLongText Implements IUserDefinedCourseLongTextList.CreateNew
        ' The item comes from the base factory and is cast to the interface. Only AddedOn is
        ' stamped here, with the current time; AddedBy and the key fields are left for the caller
        ' to fill in.
        Dim NewItem As IUserDefinedCourseLongText = DirectCast(MyBase.BaseCreateNew(), IUserDefinedCourseLongText)
        NewItem.AddedOn = Date.Now
        Return NewItem
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCourseLongText) Implements IUserDefinedCourseLongTextList.Remove
        MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Builds a single schema and registers it in Schemas. The four key columns take KeyPosition 1
    ''' to 4 in the order organization, unit, course code, language, and every other column has
    ''' KeyPosition 0.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        With DirectCast(Schemas, ISchemaList)

            ' Set Schema
            Dim tSchema As ISchema
            tSchema = New Schema
            tSchema.Name = _ListInterface.FullName
            tSchema.ItemCaption = "Course Text"
            tSchema.TableName = "USR_COURSE_LONG_TEXT"
            tSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table


            ' ORG_ID
            Dim OrgId As IStringValuePropertyInfo
            ' Both organization id columns allow 8000 characters, course code allows 24, and the
            ' operator columns allow 20. LongText, Language, the date columns and ConcurrencyId
            ' set no MaxLength.
            OrgId = New StringValuePropertyInfo
            With OrgId
                .Name = "OrganizationId"
                .ColumnName = "ORG_ID"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Org Id"
                .Description = "Org Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 8000
            End With
            tSchema.Add(OrgId)

            ' ORG_UNIT_ID
            Dim OrgUnitId As IStringValuePropertyInfo
            OrgUnitId = New StringValuePropertyInfo
            With OrgUnitId
                .Name = "OrganizationUnitId"
                .ColumnName = "ORG_UNIT_ID"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Org Unit Id"
                .Description = "Org Unit Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 8000
            End With
            tSchema.Add(OrgUnitId)

            ' COURSE_CODE
            Dim CourseCode As IStringValuePropertyInfo
            CourseCode = New StringValuePropertyInfo
            With CourseCode
                .Name = "CourseCode"
                .ColumnName = "COURSE_CODE"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Course Code"
                .Description = "Course Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 24
            End With
            tSchema.Add(CourseCode)

            ' LANGUAGE
            Dim Language As ICodePropertyInfo
            ' Language is a code property of type AppLanguage with PropertyTypeEnum.Code, which
            ' matches the item's Language property returning ICode rather than a string.
            Language = New CodePropertyInfo
            With Language
                .Name = "Language"
                .ColumnName = "LANGUAGE"
                .Type = GetType(AppLanguage)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
                .Caption = "Language"
                .Description = "Language"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 4
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            End With
            tSchema.Add(Language)

            ' LONG_TEXT
            Dim LongText As IStringValuePropertyInfo
            LongText = New StringValuePropertyInfo
            With LongText
                ' LongText is the only data column that is not required, so a record can exist
                ' with the four keys and no text.
                .Name = "LongText"
                .ColumnName = "LONG_TEXT"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Text"
                .Description = "Text"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            End With
            tSchema.Add(LongText)

            ' ADDED_BY
            Dim AddedBy As IStringValuePropertyInfo
            AddedBy = New StringValuePropertyInfo
            With AddedBy
                .Name = "AddedBy"
                ' Property names and column names differ here (AddedBy maps to ADDOPER), so code
                ' using the filter or the Getter must use the Name value, not the column.
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 20
            End With
            tSchema.Add(AddedBy)

            ' ADDED_ON
            Dim AddedOn As IDateValuePropertyInfo
            AddedOn = New DateValuePropertyInfo
            With AddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the
                ' time each item is created.
                .DefaultValue = Date.Now
            End With
            tSchema.Add(AddedOn)

            ' MODIFIED_BY
            Dim ChangedBy As IStringValuePropertyInfo
            ChangedBy = New StringValuePropertyInfo
            With ChangedBy
                ' ChangedBy and ChangedOn are optional and have no default, so they can stay empty
                ' until a record is modified.
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 20
            End With
            tSchema.Add(ChangedBy)

            ' MODIFIED_ON
            Dim ChangedOn As IDateValuePropertyInfo
            ChangedOn = New DateValuePropertyInfo
            With ChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            End With
            tSchema.Add(ChangedOn)

            ' CONCURRENCY_ID
            Dim ConcurrencyId As ILongValuePropertyInfo
            ConcurrencyId = New LongValuePropertyInfo
            With ConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                ' ConcurrencyId starts at 0 and is limited to the range 0 to 999999999999, which
                ' fits in a Long.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            tSchema.Add(ConcurrencyId)


            ' The schema is added to Schemas only after all nine properties are in it.
            .Add(tSchema)

        End With
    End Sub

        ''' <summary>
        ''' Finds the concrete item type, then looks for a public static PropertyDescriptors method
        ''' on it, including inherited ones through FlattenHierarchy. If one exists it is invoked
        ''' with no target and no arguments. If none exists, the type's properties come from
        ''' TypeDescriptor.GetProperties instead.
        ''' </summary>
        Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

            Dim oType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedCourseLongText))
            Dim member As System.Reflection.MethodInfo = oType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or _
                        System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            If member Is Nothing Then
                Return TypeDescriptor.GetProperties(oType)

            Else
                ' The invoked method's result is cast directly, so any PropertyDescriptors method
                ' found on the item type must return a PropertyDescriptorCollection.
                Return DirectCast(member.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

    End Class

#End Region

#Region "Item Class"

    ''' <summary>
    ''' Holds no fields of its own. Every property goes through the base Getter and Setter keyed by
    ''' the same names the list schema declares.
    ''' </summary>
    <Serializable()>
    Public Class UserDefinedCourseLongText
        Inherits BusinessObject
        Implements IUserDefinedCourseLongText

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Passes Nothing for the row, unlike the overload below, which gives the base class an
        ''' existing DataRow.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub


        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

    Public Overridable Property OrganizationId() As String Implements IUserDefinedCourseLongText.OrganizationId
            Get
                ' The string properties convert the Getter result with CStr, so the stored value
                ' must be convertible to String.
                Return CStr(Me.Getter("OrganizationId"))
            End Get
            Set(ByVal Value As String)
                Me.Setter("OrganizationId", Value)
            End Set
        End Property

    Public Overridable Property OrganizationUnitId() As String Implements IUserDefinedCourseLongText.OrganizationUnitId
            Get
                Return CStr(Me.Getter("OrganizationUnitId"))
            End Get
            Set(ByVal Value As String)
                Me.Setter("OrganizationUnitId", Value)
            End Set
        End Property

    Public Overridable Property CourseCode() As String Implements IUserDefinedCourseLongText.CourseCode
            Get
                Return CStr(Me.Getter("CourseCode"))
            End Get
            Set(ByVal Value As String)
                Me.Setter("CourseCode", Value)
            End Set
        End Property

        Public Overridable Property Language() As ICode Implements IUserDefinedCourseLongText.Language
            Get
                Return DirectCast(Me.Getter("Language"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("Language", Value)
            End Set
        End Property


        Public Overridable Property LanguageString() As String Implements IUserDefinedCourseLongText.LanguageString
            Get
                ' The getter returns String.Empty when no Language is set; otherwise it returns
                ' the Code of the ICode.
                Dim oLanguage As ICode = DirectCast(Me.Getter("Language"), ICode)
                If oLanguage Is Nothing Then
                    Return String.Empty
                Else
                    Return oLanguage.Code
                End If
            End Get
            Set(ByVal value As String)
                ' The setter reads the current Language to reach its List, so a Language must
                ' already be set. The new value is looked up in that list and converted with
                ' ToCodeObject before being assigned back through the Language property.
                Me.Language = Me.Language.List(value).ToCodeObject
            End Set
        End Property

    Public Overridable Property LongText() As String Implements IUserDefinedCourseLongText.LongText
            Get
                Return CStr(Me.Getter("LongText"))
            End Get
            Set(ByVal Value As String)
                Me.Setter("LongText", Value)
            End Set
        End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedCourseLongText.AddedBy
            Get
                Return CStr(Me.Getter("AddedBy"))
            End Get
            Set(ByVal Value As String)
                Me.Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedCourseLongText.AddedOn
            Get
                ' CDate turns a Nothing from Getter into the default Date (1/1/0001). For the
                ' optional ChangedOn, that default is what a record with no modification date
                ' returns.
                Return CDate(Me.Getter("AddedOn"))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("AddedOn", Value)
            End Set
        End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedCourseLongText.ChangedBy
            Get
                Return CStr(Me.Getter("ChangedBy"))
            End Get
            Set(ByVal Value As String)
                Me.Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedCourseLongText.ChangedOn
            Get
                Return CDate(Me.Getter("ChangedOn"))
            End Get
            Set(ByVal Value As Date)
                Me.Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCourseLongText.ConcurrencyId
            Get
                ' CLng converts the stored value back to Long; the schema default for a new item
                ' is 0.
                Return CLng(Me.Getter("ConcurrencyId"))
            End Get
            Set(ByVal Value As Long)
                Me.Setter("ConcurrencyId", Value)
            End Set
        End Property

    End Class

#End Region

End Namespace
