' Two classes map rows of a database view of attached documents onto the business-object
' framework: a collection that loads and holds rows, and an item class that exposes one row's
' values as read-only properties. InitializeClass on the collection records the list and item
' interfaces and resolves their concrete types through App. InitializeSchema then builds one
' schema that maps sixteen properties to view columns with their limits and key positions.
' Fill(id, course) turns its two arguments into filter criteria on the shared Filter and then runs
' the base load. Each item property reads its value by name through Getter, so those names must
' match the schema entries.
#Region " Imports "

Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Shared
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Generated

#End Region

Namespace UserDefinedInfo

    ''' <summary>
    ''' Typed collection over the view's rows. Its items are exposed through the
    ''' IUserDefinedObnoraViewTranscriptAttacheddocs interface, and the column layout is defined in
    ''' InitializeSchema.
    ''' </summary>
    <System.Serializable()> _
      Public Class UserDefinedObnoraViewTranscriptAttacheddoces
        Inherits BusinessObjectCollection
        Implements IUserDefinedObnoraViewTranscriptAttacheddoces


#Region " Constructors "

        ''' <summary>
        ''' All four constructors of the collection only forward their arguments to the base class
        ''' and set no fields of their own.
        ''' </summary>
        Public Sub New()

            Mybase.New()

        End Sub

        ''' <summary>
        ''' The organisation id and unit id pair is passed to the base unchanged.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

            Mybase.New(OrgId, OrgUnitId)

        End Sub

        ''' <summary>
        ''' InitializeClass assigns the default name only when Name has length zero, so it does not
        ''' replace a name that is already set.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

            Mybase.New(Name, ParentObject)

        End Sub

        ''' <summary>
        ''' This is the deserialization constructor that the Serializable attribute pattern needs
        ''' for types built from SerializationInfo; the base restores the state.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " InitializeClass "

        ''' <summary>
        ''' Order matters here: each interface field is set before the concrete type is resolved
        ''' from it. InitializeSchema later reads _ListInterface.FullName, so it fails with a null
        ''' reference if this method has not run first.
        ''' </summary>
        Protected Overrides Sub InitializeClass()

            ' A collection created without a name, for example through the parameterless
            ' constructor, gets the class name as its Name.
            If Name.Length = 0 Then
                Name = "UserDefinedObnoraViewTranscriptAttacheddoces"
            End If

            ' Places the collection in the User namespace of the framework's namespace
            ' enumeration.
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
            _ListInterface = GetType(IUserDefinedObnoraViewTranscriptAttacheddoces)
            ' App maps the interface to the concrete type that is registered for it, which can
            ' differ from this class.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedObnoraViewTranscriptAttacheddocs)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)

        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Out-of-range indexes return Nothing instead of throwing: with three items, indexes -1
        ''' and 3 both give Nothing, while 0 to 2 return the stored item cast to the item interface.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewTranscriptAttacheddocs Implements IUserDefinedObnoraViewTranscriptAttacheddoces.Item
            Get

                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    ' The base stores items untyped, so each item is cast to the interface here.
                    ' CType throws InvalidCastException if a stored item does not implement it.
                    Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewTranscriptAttacheddocs)
                End If

                Return Nothing

            End Get

        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Loads the rows that match one document id and one course code. These are the only two
        ''' schema properties with a nonzero KeyPosition.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal CustomerRelatedDocumentId As Long, ByVal CourseCode As String) Implements IUserDefinedObnoraViewTranscriptAttacheddoces.Fill
            ' Clears earlier criteria so that a later call with other arguments does not combine
            ' with the filter from a previous call.
            Filter.Reset()
            ' Filter values are passed as strings, so the Long is converted with CStr, for example
            ' 42 becomes "42". The filter key must match the schema property Name, not the column
            ' name.
            Filter.Add("CustomerRelatedDocumentId", CStr(CustomerRelatedDocumentId))
            Filter.Add("CourseCode", CourseCode)
            ' Runs the parameterless Fill inherited from the base, which uses the criteria that
            ' were just built.
            Fill()
        End Sub

        ''' <summary>
        ''' The returned index is Count - 1 after the base Add, which is the last position. With two
        ''' items already present it returns 2, and AddNew relies on that index.
        ''' </summary>
        Public Overridable Function Add(ByVal Item As IUserDefinedObnoraViewTranscriptAttacheddocs) As Integer Implements IUserDefinedObnoraViewTranscriptAttacheddoces.Add
            Mybase.Add(CType(Item, IBusinessObject))
            Return Me.Count - 1
        End Function

        ''' <summary>
        ''' Creates an item, adds it, and reads it back through the indexer at the index that Add
        ''' returned, so the caller gets the instance now held by the collection.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedObnoraViewTranscriptAttacheddocs Implements IUserDefinedObnoraViewTranscriptAttacheddoces.AddNew
            Return Me(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Whatever the base creates is cast to the item interface. CType throws
        ''' InvalidCastException if that object does not implement it.
        ''' </summary>
        Public Function CreateNew() As IUserDefinedObnoraViewTranscriptAttacheddocs Implements IUserDefinedObnoraViewTranscriptAttacheddoces.CreateNew
            Return CType(Me.BaseCreateNew(), IUserDefinedObnoraViewTranscriptAttacheddocs)
        End Function

        ''' <summary>
        ''' The item is cast to IBusinessObject only to match the base Remove signature; the removal
        ''' itself is done by the base.
        ''' </summary>
        Public Overridable Sub Remove(ByVal Item As IUserDefinedObnoraViewTranscriptAttacheddocs) Implements IUserDefinedObnoraViewTranscriptAttacheddoces.Remove
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

#End Region

#Region " Schema "

        ''' <summary>
        ''' Builds a single schema describing the view, then registers it in Schemas as the last
        ''' step. Properties are added in the order written here, from CustomerRelatedDocumentId
        ''' first to CourseCode sixteenth.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            ' Create schema object
            Dim objschema As ISchema = New Schema()

            ' Assign schema properties.
            objschema.Name = _ListInterface.FullName
            ' The caption and the table name are both the view name, and DatabaseObjectType marks
            ' the source as a view rather than a table.
            objschema.ItemCaption = "USR_OBNORA_VW_TRN_AttachedDocs"
            objschema.TableName = "USR_OBNORA_VW_TRN_AttachedDocs"
            objschema.DatabaseObjectType = DatabaseObjectTypeEnum.View

            ' Every property below follows the same pattern: create the typed info object, fill it
            ' inside a With block, then add it to the schema through IPropertyInfoList.
            Dim property1 As LongValuePropertyInfo

            ' Property CustomerRelatedDocumentId
            property1 = New LongValuePropertyInfo()
            With property1
                .Name = "CustomerRelatedDocumentId"
                .ColumnName = "CUS_RELATED_DOC_ID"
                .Type = GetType(System.Int64)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Cus Related Doc Id"
                .Description = "Cus Related Doc Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition is 1 here and 16 on CourseCode, with 0 on all other properties, so
                ' these two columns form the key that Fill filters on.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Private
                ' The default of 0 lies inside the allowed range of 0 to 999999999999. That
                ' maximum is beyond Integer range, which is why the bounds carry the L suffix.
                .DefaultValue = 0
                .MinValue = 0L
                .MaxValue = 999999999999L
            End With
            ' The schema is added to through its IPropertyInfoList interface, and each info object
            ' is cast to IPropertyInfo to fit that Add method.
            CType(objschema, IPropertyInfoList).Add(CType(property1, IPropertyInfo))

            Dim property2 As StringValuePropertyInfo

            ' Property MasterCustomerId
            property2 = New StringValuePropertyInfo()
            With property2
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' String limits are set by MaxLength alone; string properties here carry no
                ' default and no range.
                .MaxLength = 12
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property2, IPropertyInfo))

            Dim property3 As IntegerValuePropertyInfo

            ' Property SubcustomerId
            property3 = New IntegerValuePropertyInfo()
            With property3
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' Unlike the Long properties, the sub customer id is an Int32 limited to 0 to 999,
                ' with 0 as its default.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property3, IPropertyInfo))

            Dim property4 As StringValuePropertyInfo

            ' Property RelatedDocumentCode
            property4 = New StringValuePropertyInfo()
            With property4
                .Name = "RelatedDocumentCode"
                .ColumnName = "RELATED_DOC_CODE"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Related Doc Code"
                .Description = "Related Doc Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' RelatedDocumentCode and RelatedDocumentSubcode share a limit of 24, but only the
                ' code is required.
                .MaxLength = 24
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property4, IPropertyInfo))

            Dim property5 As StringValuePropertyInfo

            ' Property RelatedDocumentSubcode
            property5 = New StringValuePropertyInfo()
            With property5
                .Name = "RelatedDocumentSubcode"
                .ColumnName = "RELATED_DOC_SUBCODE"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Related Doc Subcode"
                .Description = "Related Doc Subcode"
                .IsValueType = True
                ' IsRequired is False here, unlike the code above, so a row may lack a subcode.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 24
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property5, IPropertyInfo))

            Dim property6 As StringValuePropertyInfo

            ' Property RelatedDocumentDescription
            property6 = New StringValuePropertyInfo()
            With property6
                .Name = "RelatedDocumentDescription"
                .ColumnName = "RELATED_DOC_DESCR"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Related Doc Descr"
                .Description = "Related Doc Descr"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' Description and Comments share the 255 limit. Description is required, but
                ' Comments is not.
                .MaxLength = 255
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property6, IPropertyInfo))

            Dim property7 As StringValuePropertyInfo

            ' Property RelatedDocumentPath
            property7 = New StringValuePropertyInfo()
            With property7
                .Name = "RelatedDocumentPath"
                .ColumnName = "RELATED_DOC_PATH"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Related Doc Path"
                .Description = "Related Doc Path"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' The path allows up to 8000 characters, by far the widest string in the schema.
                .MaxLength = 8000
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property7, IPropertyInfo))

            Dim property8 As DateValuePropertyInfo

            ' Property RelatedDocumentDate
            property8 = New DateValuePropertyInfo()
            With property8
                .Name = "RelatedDocumentDate"
                .ColumnName = "RELATED_DOC_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Related Doc Date"
                .Description = "Related Doc Date"
                .IsValueType = True
                ' Date properties have no MaxLength or range. This date is optional, while AddedOn
                ' is required.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property8, IPropertyInfo))

            Dim property9 As StringValuePropertyInfo

            ' Property RelatedDocumentYear
            property9 = New StringValuePropertyInfo()
            With property9
                .Name = "RelatedDocumentYear"
                .ColumnName = "RELATED_DOC_YEAR"
                ' The year is held as a string of up to 24 characters, not as a number.
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Related Doc Year"
                .Description = "Related Doc Year"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 24
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property9, IPropertyInfo))

            Dim property10 As StringValuePropertyInfo

            ' Property AddedBy
            property10 = New StringValuePropertyInfo()
            With property10
                .Name = "AddedBy"
                ' AddedBy reads column ADDOPER and AddedOn reads ADDDATE. The captions repeat the
                ' column spellings rather than the property names.
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Addoper"
                .Description = "Addoper"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property10, IPropertyInfo))

            Dim property11 As DateValuePropertyInfo

            ' Property AddedOn
            property11 = New DateValuePropertyInfo()
            With property11
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Adddate"
                .Description = "Adddate"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property11, IPropertyInfo))

            Dim property12 As StringValuePropertyInfo

            ' Property ChangedBy
            property12 = New StringValuePropertyInfo()
            With property12
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Modoper"
                .Description = "Modoper"
                .IsValueType = True
                ' Both change fields are optional, while both add fields are required.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property12, IPropertyInfo))

            Dim property13 As DateValuePropertyInfo

            ' Property ChangedOn
            property13 = New DateValuePropertyInfo()
            With property13
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Moddate"
                .Description = "Moddate"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property13, IPropertyInfo))

            Dim property14 As LongValuePropertyInfo

            ' Property ConcurrencyId
            property14 = New LongValuePropertyInfo()
            With property14
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .DefaultValue = 0
                .MinValue = 0L
                ' ConcurrencyId uses the same 0 to 999999999999 range and default 0 as the
                ' document id, but it is not part of the key.
                .MaxValue = 999999999999L
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property14, IPropertyInfo))

            Dim property15 As StringValuePropertyInfo

            ' Property Comments
            property15 = New StringValuePropertyInfo()
            With property15
                .Name = "Comments"
                .ColumnName = "COMMENTS"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Comments"
                .Description = "Comments"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 255
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property15, IPropertyInfo))

            Dim property16 As StringValuePropertyInfo

            ' Property CourseCode
            property16 = New StringValuePropertyInfo()
            With property16
                .Name = "CourseCode"
                .ColumnName = "COURSE_CODE"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Course Code"
                .Description = "Course Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 16 here matches the property's place as the sixteenth entry added to
                ' the schema.
                .KeyPosition = 16
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 24
            End With
            CType(objschema, IPropertyInfoList).Add(CType(property16, IPropertyInfo))

            ' This schema is now the official schema for this class.
            Schemas.Add(objschema)

        End Sub

#End Region

#Region " PropertyDescriptors "

        ''' <summary>
        ''' Returns the property descriptors of whatever concrete type App resolves for the item
        ''' interface. It prefers a public static PropertyDescriptors method found on that type or
        ''' inherited through FlattenHierarchy, and otherwise falls back to standard reflection.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim objType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewTranscriptAttacheddocs))
            ' GetMethod by name alone throws AmbiguousMatchException if the resolved type has more
            ' than one public static overload with this name.
            Dim objMethodInfo As System.Reflection.MethodInfo = _
               objType.GetMethod("PropertyDescriptors", _
                  System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or _
                  System.Reflection.BindingFlags.FlattenHierarchy)

            ' When no such method exists, TypeDescriptor reads the public properties of the
            ' resolved type directly.
            If objMethodInfo Is Nothing Then
                Return TypeDescriptor.GetProperties(objType)
            Else
                ' The method is invoked with no instance and no arguments, so a method that takes
                ' parameters would throw TargetParameterCountException. A return value that is not
                ' a PropertyDescriptorCollection makes the cast throw.
                Return CType(objMethodInfo.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If

        End Function

#End Region

    End Class

    ''' <summary>
    ''' One row of the view. Every property is read-only and has no setter, so its values come only
    ''' from the data held by the base object.
    ''' </summary>
    <System.Serializable()> _
      Public Class UserDefinedObnoraViewTranscriptAttacheddocs
        Inherits BusinessObject
        Implements IUserDefinedObnoraViewTranscriptAttacheddocs

#Region " Constructors "

        Public Sub New()
            Mybase.New()
        End Sub

        ''' <summary>
        ''' Passing Nothing as the row creates an item that belongs to the container but holds no
        ''' loaded data.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            Mybase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Wraps an existing DataRow, which is how loaded rows become item objects inside a
        ''' container.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            Mybase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Builds an item from a schema directly, without a container.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Each getter looks up its value through Getter using the schema property Name as a
        ''' string. A name that differs from the schema entry is not caught at compile time.
        ''' </summary>
        Public Overridable ReadOnly Property CustomerRelatedDocumentId() As Long Implements IUserDefinedObnoraViewTranscriptAttacheddocs.CustomerRelatedDocumentId
            Get
                ' The stored value is converted with CType, so a value that cannot become a Long
                ' throws InvalidCastException.
                Return CType(Getter("CustomerRelatedDocumentId"), Long)
            End Get
        End Property

        Public Overridable ReadOnly Property MasterCustomerId() As String Implements IUserDefinedObnoraViewTranscriptAttacheddocs.MasterCustomerId
            Get
                Return CType(Getter("MasterCustomerId"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property SubcustomerId() As Integer Implements IUserDefinedObnoraViewTranscriptAttacheddocs.SubcustomerId
            Get
                ' The schema limits this value to 0 to 999, which fits the Integer the property
                ' returns.
                Return CType(Getter("SubcustomerId"), Integer)
            End Get
        End Property

        Public Overridable ReadOnly Property RelatedDocumentCode() As String Implements IUserDefinedObnoraViewTranscriptAttacheddocs.RelatedDocumentCode
            Get
                Return CType(Getter("RelatedDocumentCode"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property RelatedDocumentSubcode() As String Implements IUserDefinedObnoraViewTranscriptAttacheddocs.RelatedDocumentSubcode
            Get
                Return CType(Getter("RelatedDocumentSubcode"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property RelatedDocumentDescription() As String Implements IUserDefinedObnoraViewTranscriptAttacheddocs.RelatedDocumentDescription
            Get
                Return CType(Getter("RelatedDocumentDescription"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property RelatedDocumentPath() As String Implements IUserDefinedObnoraViewTranscriptAttacheddocs.RelatedDocumentPath
            Get
                Return CType(Getter("RelatedDocumentPath"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property RelatedDocumentDate() As System.DateTime Implements IUserDefinedObnoraViewTranscriptAttacheddocs.RelatedDocumentDate
            Get
                ' The property returns a non-nullable Date even though this column is optional in
                ' the schema. The result therefore depends on what Getter returns for a missing
                ' value.
                Return CType(Getter("RelatedDocumentDate"), Date)
            End Get
        End Property

        Public Overridable ReadOnly Property RelatedDocumentYear() As String Implements IUserDefinedObnoraViewTranscriptAttacheddocs.RelatedDocumentYear
            Get
                Return CType(Getter("RelatedDocumentYear"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property AddedBy() As String Implements IUserDefinedObnoraViewTranscriptAttacheddocs.AddedBy
            Get
                Return CType(Getter("AddedBy"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property AddedOn() As System.DateTime Implements IUserDefinedObnoraViewTranscriptAttacheddocs.AddedOn
            Get
                Return CType(Getter("AddedOn"), Date)
            End Get
        End Property

        Public Overridable ReadOnly Property ChangedBy() As String Implements IUserDefinedObnoraViewTranscriptAttacheddocs.ChangedBy
            Get
                Return CType(Getter("ChangedBy"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property ChangedOn() As System.DateTime Implements IUserDefinedObnoraViewTranscriptAttacheddocs.ChangedOn
            Get
                ' Same conversion as above for another date column that is optional in the schema.
                Return CType(Getter("ChangedOn"), Date)
            End Get
        End Property

        Public Overridable ReadOnly Property ConcurrencyId() As Long Implements IUserDefinedObnoraViewTranscriptAttacheddocs.ConcurrencyId
            Get
                ' Returns the Long stored for CONCURRENCY_ID, converted the same way as the
                ' document id.
                Return CType(Getter("ConcurrencyId"), Long)
            End Get
        End Property

        Public Overridable ReadOnly Property Comments() As String Implements IUserDefinedObnoraViewTranscriptAttacheddocs.Comments
            Get
                Return CType(Getter("Comments"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property CourseCode() As String Implements IUserDefinedObnoraViewTranscriptAttacheddocs.CourseCode
            Get
                ' Course code is the second of the two values that the collection's Fill filters
                ' on.
                Return CType(Getter("CourseCode"), String)
            End Get
        End Property

#End Region

    End Class

End Namespace
