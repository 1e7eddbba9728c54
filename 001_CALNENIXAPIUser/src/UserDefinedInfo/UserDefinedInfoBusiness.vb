' Maps two user-defined tables onto business objects: course documents and course keywords. Each
' row is held by a BusinessObject whose typed properties read and write named values through the
' inherited Getter and Setter. The keyword collection describes its table in InitializeSchema, and
' the property names there match the string keys used by the keyword item. InitializeClass must
' assign _ListInterface before InitializeSchema builds the schema name from it. Callers load
' keywords with Fill, which narrows the inherited Filter to one organisation, unit, course and
' keyword id, and they create rows through CreateNew or AddNew, which stamp AddedOn.
Imports System.ComponentModel

Namespace UserDefinedInfo

#Region " UserDefinedCourseDocuments (Generated) "
    ''' <summary>
    ''' Holds one course document row. Each property passes the same name to Getter, Setter and its
    ''' Serialization attribute. Code-valued fields come in pairs: an ICode property that stores the
    ''' code object, and a String property that shares its Serialization name and is derived from
    ''' it.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCourseDocument
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedCourseDocument

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            ' Passes Nothing as the row, so the object is attached to Container without wrapping
            ' an existing DataRow.
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            ' Wraps an existing DataRow, as when rows loaded by a container are turned into
            ' objects.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            ' Builds the object from a schema alone, with no container.
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization constructor used with the Serializable attribute; the base class
        ''' restores the stored values from info.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " Properties "

        <Serialization("OrganizationId")> _
        Public Overridable Property OrganizationId() As String Implements IUserDefinedCourseDocument.OrganizationId
            Get
                Return CType(Me.Getter("OrganizationId"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("OrganizationId", Value)
            End Set
        End Property

        <Serialization("OrganizationUnitId")> _
        Public Overridable Property OrganizationUnitId() As String Implements IUserDefinedCourseDocument.OrganizationUnitId
            Get
                Return CType(Me.Getter("OrganizationUnitId"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("OrganizationUnitId", Value)
            End Set
        End Property

        <Serialization("CourseCode")> _
        Public Overridable Property CourseCode() As String Implements IUserDefinedCourseDocument.CourseCode
            Get
                Return CType(Me.Getter("CourseCode"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("CourseCode", Value)
            End Set
        End Property

        <Serialization("DocumentId")> _
        Public Overridable Property DocumentId() As Long Implements IUserDefinedCourseDocument.DocumentId
            Get
                ' CType of a Nothing object to Long yields 0, so if Getter returns Nothing for an
                ' unset id, DocumentId reads as 0.
                Return CType(Me.Getter("DocumentId"), Long)
            End Get
            Set(ByVal Value As Long)
                Me.Setter("DocumentId", Value)
            End Set
        End Property

        ''' <summary>
        ''' CodeTypeConverter lets TypeDescriptor-based tools convert this ICode value to and from
        ''' text.
        ''' </summary>
        <Serialization("DocumentCode"), _
         TypeConverter(GetType(CodeTypeConverter))> _
        Public Overridable Property DocumentCode() As CALNENIX.API.Core.ICode Implements IUserDefinedCourseDocument.DocumentCode
            Get
                Return CType(Me.Getter("DocumentCode"), CALNENIX.API.Core.ICode)
            End Get
            Set(ByVal Value As CALNENIX.API.Core.ICode)
                Me.Setter("DocumentCode", Value)
            End Set
        End Property

        ''' <summary>
        ''' Exposes only the text of DocumentCode under the same serialization name, for callers
        ''' that work with plain strings.
        ''' </summary>
        <Serialization("DocumentCode")> _
        Public Overridable Property DocumentCodeString() As String Implements IUserDefinedCourseDocument.DocumentCodeString
            Get
                ' An unset code reads as String.Empty rather than Nothing, so bound controls and
                ' string comparisons need no null check.
                If Me.DocumentCode Is Nothing Then
                    Return String.Empty
                Else
                    Return Me.DocumentCode.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' Looks Value up in the list reached through the current DocumentCode and stores
                ' the resulting code object through the DocumentCode property. A code must
                ' therefore already be assigned before this setter runs, because the list is taken
                ' from it.
                Me.DocumentCode = Me.DocumentCode.List(Value).ToCodeObject
            End Set
        End Property

        <Serialization("DocumentSubcode"), _
         TypeConverter(GetType(CodeTypeConverter))> _
        Public Overridable Property DocumentSubcode() As CALNENIX.API.Core.ICode Implements IUserDefinedCourseDocument.DocumentSubcode
            Get
                Return CType(Me.Getter("DocumentSubcode"), CALNENIX.API.Core.ICode)
            End Get
            Set(ByVal Value As CALNENIX.API.Core.ICode)
                Me.Setter("DocumentSubcode", Value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as DocumentCodeString, applied to DocumentSubcode.
        ''' </summary>
        <Serialization("DocumentSubcode")> _
        Public Overridable Property DocumentSubcodeString() As String Implements IUserDefinedCourseDocument.DocumentSubcodeString
            Get
                If Me.DocumentSubcode Is Nothing Then
                    Return String.Empty
                Else
                    Return Me.DocumentSubcode.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The lookup list comes from the current DocumentSubcode, so a subcode must
                ' already be set.
                Me.DocumentSubcode = Me.DocumentSubcode.List(Value).ToCodeObject
            End Set
        End Property

        <Serialization("DocumentDescription")> _
        Public Overridable Property DocumentDescription() As String Implements IUserDefinedCourseDocument.DocumentDescription
            Get
                Return CType(Me.Getter("DocumentDescription"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("DocumentDescription", Value)
            End Set
        End Property

        <Serialization("DocumentPath")> _
        Public Overridable Property DocumentPath() As String Implements IUserDefinedCourseDocument.DocumentPath
            Get
                Return CType(Me.Getter("DocumentPath"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("DocumentPath", Value)
            End Set
        End Property

        <Serialization("Comments")> _
        Public Overridable Property Comments() As String Implements IUserDefinedCourseDocument.Comments
            Get
                Return CType(Me.Getter("Comments"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("Comments", Value)
            End Set
        End Property

        <Serialization("AddedBy")> _
        Public Overridable Property AddedBy() As String Implements IUserDefinedCourseDocument.AddedBy
            Get
                Return CType(Me.Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("AddedBy", Value)
            End Set
        End Property

        <Serialization("AddedOn")> _
        Public Overridable Property AddedOn() As System.DateTime Implements IUserDefinedCourseDocument.AddedOn
            Get
                ' If Getter returns Nothing, CType to DateTime gives the default date, which is
                ' midnight of 1 January of year 1, not an error.
                Return CType(Me.Getter("AddedOn"), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me.Setter("AddedOn", Value)
            End Set
        End Property

        <Serialization("ChangedBy")> _
        Public Overridable Property ChangedBy() As String Implements IUserDefinedCourseDocument.ChangedBy
            Get
                Return CType(Me.Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("ChangedBy", Value)
            End Set
        End Property

        <Serialization("ChangedOn")> _
        Public Overridable Property ChangedOn() As System.DateTime Implements IUserDefinedCourseDocument.ChangedOn
            Get
                Return CType(Me.Getter("ChangedOn"), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me.Setter("ChangedOn", Value)
            End Set
        End Property

        <Serialization("ConcurrencyId")> _
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCourseDocument.ConcurrencyId
            Get
                ' Unset values read as 0 through the Long conversion, as with DocumentId.
                Return CType(Me.Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Me.Setter("ConcurrencyId", Value)
            End Set
        End Property

        <Serialization("StartDate")> _
        Public Overridable Property StartDate() As System.DateTime Implements IUserDefinedCourseDocument.StartDate
            Get
                Return CType(Me.Getter("StartDate"), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me.Setter("StartDate", Value)
            End Set
        End Property

        <Serialization("EndDate")> _
        Public Overridable Property EndDate() As System.DateTime Implements IUserDefinedCourseDocument.EndDate
            Get
                ' Like StartDate, an unset EndDate reads as the default DateTime.
                Return CType(Me.Getter("EndDate"), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me.Setter("EndDate", Value)
            End Set
        End Property

        <Serialization("DocumentType"), _
         TypeConverter(GetType(CodeTypeConverter))> _
        Public Overridable Property DocumentType() As CALNENIX.API.Core.ICode Implements IUserDefinedCourseDocument.DocumentType
            Get
                Return CType(Me.Getter("DocumentType"), CALNENIX.API.Core.ICode)
            End Get
            Set(ByVal Value As CALNENIX.API.Core.ICode)
                Me.Setter("DocumentType", Value)
            End Set
        End Property

        ''' <summary>
        ''' Text form of DocumentType, following the same pattern as the other code string
        ''' properties.
        ''' </summary>
        <Serialization("DocumentType")> _
        Public Overridable Property DocumentTypeString() As String Implements IUserDefinedCourseDocument.DocumentTypeString
            Get
                If Me.DocumentType Is Nothing Then
                    Return String.Empty
                Else
                    Return Me.DocumentType.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The type is looked up through the list of the current DocumentType, so
                ' DocumentType must hold a code first.
                Me.DocumentType = Me.DocumentType.List(Value).ToCodeObject
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Collection of course keyword rows. It ties the list and item interfaces to concrete types in
    ''' InitializeClass, describes the USR_COURSE_KEYWORD table in InitializeSchema, and offers
    ''' typed Fill, Add, AddNew, CreateNew and Remove over the base collection.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCourseKeywords
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedCourseKeywords

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            ' Hands the organisation and unit ids to the base collection.
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            ' Gives the collection a name and a parent object. Because InitializeClass keeps a
            ' non-empty Name, a name stored here survives initialisation.
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' Sets the collection's identity: its default name, its namespace, and the list and item
        ''' types used by the base collection.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' Replaces only an empty name; any non-empty name already set is kept.
            If Me.Name.Length = 0 Then
                Me.Name = "UserDefinedCourseKeywords"
            End If
            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
            Me._ListInterface = GetType(IUserDefinedCourseKeywords)
            ' The concrete list type is resolved from the interface by
            ' [Global].App.GetAPITypeForInterface, so _ListType holds whatever type that lookup
            ' returns, not necessarily this class.
            Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
            Me._ItemInterface = GetType(IUserDefinedCourseKeyword)
            ' The item type is resolved the same way, from IUserDefinedCourseKeyword.
            Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
        End Sub

        ''' <summary>
        ''' Typed indexer over the base items. It returns Nothing for an index outside 0 to Count-1
        ''' instead of throwing, so with three items both Item(3) and Item(-1) give Nothing.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseKeyword _
                Implements IUserDefinedCourseKeywords.Item
            Get
                ' And evaluates both comparisons, which does no harm here because neither has side
                ' effects.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedCourseKeyword)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Loads the keyword rows that match all four key values, by narrowing the inherited Filter
        ''' and then calling the base Fill.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal CourseCode As String, ByVal CourseKeywordId As Long) Implements IUserDefinedCourseKeywords.Fill

            ' Filter is reset before the four conditions are added, so conditions from an earlier
            ' call are not combined with these.
            Filter.Reset()
            Filter.Add("OrganizationId", OrganizationId)
            Filter.Add("OrganizationUnitId", OrganizationUnitId)
            Filter.Add("CourseCode", CourseCode)
            ' The numeric id is added as text; a CourseKeywordId of 5 becomes the filter value
            ' "5".
            Filter.Add("CourseKeywordId", CStr(CourseKeywordId))

            ' The parameterless base Fill loads rows using the Filter just built.
            Me.Fill()

        End Sub

        ''' <summary>
        ''' Returns the new item's index on the basis that the base appends it at the end. Adding to
        ''' a collection of 2 makes Count 3, so 2 is returned.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCourseKeyword) As Integer Implements IUserDefinedCourseKeywords.Add

            MyBase.Add(CType(Item, CALNENIX.API.Core.IBusinessObject))
            Return Me.Count - 1

        End Function

        ''' <summary>
        ''' Browsable(False) hides AddNew from property grids and designers.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Overloads Function AddNew() As IUserDefinedCourseKeyword Implements IUserDefinedCourseKeywords.AddNew
            ' CreateNew builds an item with AddedOn stamped, Add appends it and returns its index,
            ' and the indexer hands back that same item typed as IUserDefinedCourseKeyword.
            Return Me.Item(Me.Add(CreateNew))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedCourseKeyword Implements IUserDefinedCourseKeywords.CreateNew
            ' BaseCreateNew produces the item, which is cast to the item interface. CreateNew does
            ' not add it to the collection; AddNew does that.
            Dim newItem As IUserDefinedCourseKeyword = CType(MyBase.BaseCreateNew, IUserDefinedCourseKeyword)
            ' Overwrites whatever AddedOn the new item received from the base with the current
            ' time.
            newItem.AddedOn = System.DateTime.Now
            Return newItem
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCourseKeyword) Implements IUserDefinedCourseKeywords.Remove

            ' Casts to IBusinessObject so the base Remove overload is chosen.
            MyBase.Remove(CType(Item, CALNENIX.API.Core.IBusinessObject))

        End Sub

#End Region

#Region " Private Methods "
        ''' <summary>
        ''' Builds the single schema for USR_COURSE_KEYWORD, one property info per column, and
        ''' registers it in Schemas. Each info's Name matches the string key used by the matching
        ''' UserDefinedCourseKeyword property.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            Dim ps As CALNENIX.API.Core.ISchema, svpi As CALNENIX.API.Core.StringValuePropertyInfo, lvpi As CALNENIX.API.Core.LongValuePropertyInfo, dvpi As CALNENIX.API.Core.DateValuePropertyInfo


            '' itemCaption is used because the code generator creates a normalized name (no spaces) which is undesired for the end-user
            ps = New CALNENIX.API.Core.Schema()
            ' The schema name is the full name of _ListInterface, which InitializeClass assigns,
            ' so InitializeClass must have run first.
            ps.Name = Me._ListInterface.FullName
            ps.ItemCaption = "Course Keyword"
            ps.TableName = "USR_COURSE_KEYWORD"
            ' The schema maps to a table rather than another kind of database object.
            ps.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table


            svpi = New CALNENIX.API.Core.StringValuePropertyInfo
            With svpi
                .Name = "OrganizationId"
                .ColumnName = "ORG_ID"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Column
                .Caption = "Org Id"
                .Description = "Org Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 1 to 4, on OrganizationId, OrganizationUnitId, CourseCode and
                ' CourseKeywordId, gives the order of the key columns. Every other column uses 0.
                .KeyPosition = CType(1, Short)
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                ' The organisation columns allow up to 8000 characters, while CourseCode below is
                ' limited to 24.
                .MaxLength = 8000
            End With
            ps.Add(svpi)


            svpi = New CALNENIX.API.Core.StringValuePropertyInfo
            With svpi
                .Name = "OrganizationUnitId"
                .ColumnName = "ORG_UNIT_ID"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Column
                .Caption = "Org Unit Id"
                .Description = "Org Unit Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = CType(2, Short)
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                .MaxLength = 8000
            End With
            ps.Add(svpi)


            svpi = New CALNENIX.API.Core.StringValuePropertyInfo
            With svpi
                .Name = "CourseCode"
                .ColumnName = "COURSE_CODE"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Column
                .Caption = "Course Code"
                .Description = "Course Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = CType(3, Short)
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                ' A course code longer than 24 characters exceeds this column's declared length.
                .MaxLength = 24
            End With
            ps.Add(svpi)


            lvpi = New CALNENIX.API.Core.LongValuePropertyInfo
            With lvpi
                .Name = "CourseKeywordId"
                .ColumnName = "COURSE_KEYWORD_ID"
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Column
                .Caption = "Course Keyword Id"
                .Description = "Course Keyword Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = CType(4, Short)
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                ' IsAutoNumbered marks the id as generated; the default of 0 and the range of 0 to
                ' 999999999999 bound the values it may hold.
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            ps.Add(lvpi)

            svpi = New CALNENIX.API.Core.StringValuePropertyInfo
            With svpi
                .Name = "Keyword"
                .ColumnName = "KEYWORD"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Column
                .Caption = "Keyword"
                .Description = "Keyword"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Keyword is required but has KeyPosition 0, so it is not part of the row key.
                .KeyPosition = CType(0, Short)
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                .MaxLength = 8000
            End With
            ps.Add(svpi)


            svpi = New CALNENIX.API.Core.StringValuePropertyInfo
            With svpi
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Column
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = CType(0, Short)
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                ' Operator names are limited to 20 characters, and AddedBy is required.
                .MaxLength = 20
            End With
            ps.Add(svpi)


            dvpi = New CALNENIX.API.Core.DateValuePropertyInfo
            With dvpi
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Column
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = CType(0, Short)
                ' Unlike ChangedOn, AddedOn is required and carries a default.
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn
                ' to the time each row is created.
                .DefaultValue = System.DateTime.Now
            End With
            ps.Add(dvpi)


            svpi = New CALNENIX.API.Core.StringValuePropertyInfo
            With svpi
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Column
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' ChangedBy is optional, so a row that has never been modified can leave it empty.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = CType(0, Short)
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                .MaxLength = 20
            End With
            ps.Add(svpi)


            dvpi = New CALNENIX.API.Core.DateValuePropertyInfo
            With dvpi
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Column
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = CType(0, Short)
                ' ChangedOn is optional and has no DefaultValue.
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
            End With
            ps.Add(dvpi)


            lvpi = New CALNENIX.API.Core.LongValuePropertyInfo
            With lvpi
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Column
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = CType(0, Short)
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
                ' ConcurrencyId is required, defaults to 0 and has the same range as
                ' CourseKeywordId.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            ps.Add(lvpi)


            ' The finished schema is added once; InitializeSchema creates a new Schema on every
            ' call.
            Me.Schemas.Add(ps)
        End Sub

        ''' <summary>
        ''' Gets the property descriptors for the keyword item type, preferring a static
        ''' PropertyDescriptors method on that type over plain reflection.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            ' The item type is resolved through the same interface lookup used in InitializeClass,
            ' so the descriptors describe the type that is actually created.
            Dim apiType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedCourseKeyword))
            ' FlattenHierarchy lets GetMethod also find a public static PropertyDescriptors
            ' declared on a base class of apiType.
            Dim pdcm As System.Reflection.MethodInfo = apiType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            If pdcm Is Nothing Then
                ' When no such method exists, TypeDescriptor.GetProperties supplies the
                ' descriptors from the type's public properties.
                Return TypeDescriptor.GetProperties(apiType)
            Else
                ' The method is static, so it is invoked with Nothing as the target and no
                ' arguments, and its result is cast to PropertyDescriptorCollection.
                Return CType(pdcm.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Holds one course keyword row. Its property keys match the Name values in the collection's
    ''' InitializeSchema, and it is created by the collection through the type found for
    ''' IUserDefinedCourseKeyword.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCourseKeyword
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedCourseKeyword

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            ' Attaches the item to a container with no existing row.
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            ' Wraps a DataRow supplied by the container.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization constructor used with the Serializable attribute.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        <Serialization("OrganizationId")> _
        Public Overridable Property OrganizationId() As String Implements IUserDefinedCourseKeyword.OrganizationId
            Get
                Return CType(Me.Getter("OrganizationId"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("OrganizationId", Value)
            End Set
        End Property

        <Serialization("OrganizationUnitId")> _
        Public Overridable Property OrganizationUnitId() As String Implements IUserDefinedCourseKeyword.OrganizationUnitId
            Get
                Return CType(Me.Getter("OrganizationUnitId"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("OrganizationUnitId", Value)
            End Set
        End Property

        <Serialization("CourseCode")> _
        Public Overridable Property CourseCode() As String Implements IUserDefinedCourseKeyword.CourseCode
            Get
                Return CType(Me.Getter("CourseCode"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("CourseCode", Value)
            End Set
        End Property

        <Serialization("CourseKeywordId")> _
        Public Overridable Property CourseKeywordId() As Long Implements IUserDefinedCourseKeyword.CourseKeywordId
            Get
                ' If Getter returns Nothing, this reads as 0, which matches the schema default for
                ' the auto-numbered id.
                Return CType(Me.Getter("CourseKeywordId"), Long)
            End Get
            Set(ByVal Value As Long)
                Me.Setter("CourseKeywordId", Value)
            End Set
        End Property

        <Serialization("Keyword")> _
        Public Overridable Property Keyword() As String Implements IUserDefinedCourseKeyword.Keyword
            Get
                ' Keyword is required by the schema, although this property does not check that
                ' itself.
                Return CType(Me.Getter("Keyword"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("Keyword", Value)
            End Set
        End Property

        <Serialization("AddedBy")> _
        Public Overridable Property AddedBy() As String Implements IUserDefinedCourseKeyword.AddedBy
            Get
                Return CType(Me.Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("AddedBy", Value)
            End Set
        End Property

        <Serialization("AddedOn")> _
        Public Overridable Property AddedOn() As System.DateTime Implements IUserDefinedCourseKeyword.AddedOn
            Get
                ' CreateNew on the collection sets this to the time of creation.
                Return CType(Me.Getter("AddedOn"), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me.Setter("AddedOn", Value)
            End Set
        End Property

        <Serialization("ChangedBy")> _
        Public Overridable Property ChangedBy() As String Implements IUserDefinedCourseKeyword.ChangedBy
            Get
                Return CType(Me.Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("ChangedBy", Value)
            End Set
        End Property

        <Serialization("ChangedOn")> _
        Public Overridable Property ChangedOn() As System.DateTime Implements IUserDefinedCourseKeyword.ChangedOn
            Get
                ' Reads as the default DateTime if no value is stored, since the schema gives
                ' ChangedOn no default.
                Return CType(Me.Getter("ChangedOn"), System.DateTime)
            End Get
            Set(ByVal Value As System.DateTime)
                Me.Setter("ChangedOn", Value)
            End Set
        End Property

        <Serialization("ConcurrencyId")> _
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCourseKeyword.ConcurrencyId
            Get
                ' Reads as 0 when no value is stored, which matches the schema default.
                Return CType(Me.Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Me.Setter("ConcurrencyId", Value)
            End Set
        End Property

    End Class
#End Region

End Namespace
