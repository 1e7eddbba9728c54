' Holds a typed, serializable collection of user-defined course document records and describes how
' they map to the USR_COURSE_DOC table. InitializeClass resolves the concrete list and item types
' from their interfaces through App, and InitializeSchema registers one property description per
' column, including the four-part key and the value limits. Fill clears the shared Filter, loads
' it with the four key values and then runs the inherited parameterless Fill. AddNew chains
' CreateNew, Add and the indexer, so a new item gets its AddedOn time before it joins the list.
' PropertyDescriptors looks up the item's descriptors by reflection on the resolved item type.
#Region "Imports statements"

Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core

#End Region


Namespace UserDefinedInfo
    ''' <summary>
    ''' Serializable is paired with the constructor that takes SerializationInfo and
    ''' StreamingContext, which hands the stored state to the base collection.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCourseDocuments
        Inherits BusinessObjectCollection
        Implements IUserDefinedCourseDocuments

#Region "Constructors"

        ''' <summary>
        ''' Each constructor only forwards its arguments to the matching BusinessObjectCollection
        ''' constructor and adds no state of its own.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Scopes the collection to an organization and organization unit as the base class
        ''' interprets them.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, _
                      ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Creates the collection as a named child of ParentObject.
        ''' </summary>
        Public Sub New(ByVal Name As String, _
                       ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor; its signature must match this form for the runtime to
        ''' rebuild the object from SerializationInfo.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Overrides"

        ''' <summary>
        ''' Sets the name, namespace and the list and item types that the rest of this class casts
        ''' to and creates.
        ''' </summary>
        Protected Overrides Sub InitializeClass()

            ' A name given through a constructor is kept; only an empty one falls back to the
            ' class name.
            If Name.Length = 0 Then
                Name = "UserDefinedCourseDocuments"
            End If

            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.USR
            _ListInterface = GetType(IUserDefinedCourseDocuments)
            ' The concrete types come from App by interface rather than being named here, so the
            ' item type behind IUserDefinedCourseDocument is whatever App maps it to.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedCourseDocument)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)

        End Sub

        ''' <summary>
        ''' Out-of-range indexes return Nothing instead of throwing: with three items, both -1 and 3
        ''' give Nothing, while 0 to 2 return the cast item.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseDocument Implements IUserDefinedCourseDocuments.Item
            Get
                If (nIndex >= 0) And _
                   (nIndex < Items.Count) Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedCourseDocument)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Loads only the rows that match all four key values, since each one is added to the same
        ''' filter.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, _
                                            ByVal OrganizationUnitId As String, _
                                            ByVal CourseCode As String, _
                                            ByVal DocumentId As Long) Implements IUserDefinedCourseDocuments.Fill

            ' Reset clears any criteria from an earlier Fill, so a second call does not combine
            ' its values with the first call's values.
            Filter.Reset()
            ' The filter names are the property names declared in InitializeSchema, not the column
            ' names such as ORG_ID.
            Filter.Add("OrganizationId", OrganizationId)
            Filter.Add("OrganizationUnitId", OrganizationUnitId)
            Filter.Add("CourseCode", CourseCode)
            ' CStr turns the Long into its decimal text, so a document id of 42 goes into the
            ' filter as "42".
            Filter.Add("DocumentId", CStr(DocumentId))

            'now do the fill
            Fill()

        End Sub

        ''' <summary>
        ''' Shadows hides the base Add so callers get the index of the new entry; the index is
        ''' worked out from Count after the append.
        ''' </summary>
        Public Overridable Shadows Function Add(ByVal Item As IUserDefinedCourseDocument) As Integer _
            Implements IUserDefinedCourseDocuments.Add

            MyBase.Add(Item)
            ' With two items already present, Count becomes 3 after the add and the method returns
            ' 2, the last index.
            Return Count - 1

        End Function

        ''' <summary>
        ''' Builds an item, appends it and reads it back through the indexer, so the caller gets the
        ''' same object that is now in the list.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedCourseDocument Implements IUserDefinedCourseDocuments.AddNew

            Return Item(Add(CreateNew()))

        End Function

        ''' <summary>
        ''' Creates an item without adding it to the collection; AddNew or Add must be called to
        ''' make it part of the list.
        ''' </summary>
        Public Shadows Function CreateNew() As IUserDefinedCourseDocument Implements IUserDefinedCourseDocuments.CreateNew

            Dim NewItem As IUserDefinedCourseDocument = CType(MyBase.BaseCreateNew(), IUserDefinedCourseDocument)
            ' AddedOn is stamped when the object is created, not when it is saved, so a late save
            ' keeps the creation time.
            NewItem.AddedOn = Date.Now
            Return NewItem

        End Function

        ''' <summary>
        ''' Delegates to the base Remove; the typed signature only restricts what callers can pass.
        ''' </summary>
        Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedCourseDocument) Implements IUserDefinedCourseDocuments.Remove

            MyBase.Remove(Item)

        End Sub

        ''' <summary>
        ''' Builds one schema with a property description per column and registers it; each
        ''' description pairs a property name with a column name, type, required flag and limits.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            ' IMPORTANT -- always set the table name and itemcaption in the schema
            Dim oSchema As ISchema = New Schema
            ' The schema is keyed by the full name of the list interface, and both the caption and
            ' the table name are USR_COURSE_DOC.
            With oSchema
                .Name = Me._ListInterface.FullName
                .ItemCaption = "USR_COURSE_DOC"
                .TableName = "USR_COURSE_DOC"
                .DatabaseObjectType = DatabaseObjectTypeEnum.Table
            End With

            ' KeyPosition 1 to 4 on OrganizationId, OrganizationUnitId, CourseCode and DocumentId
            ' gives the composite key in that order; every later property uses 0 and stays out of
            ' the key.
            Dim OrganizationIdPropInfo As New StringValuePropertyInfo
            With OrganizationIdPropInfo
                .Name = "OrganizationId"
                .ColumnName = "ORG_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Org Id"
                .Description = "Org Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Public
                ' MaxLength caps the text at 8 characters, the same limit as OrganizationUnitId
                ' below.
                .MaxLength = 8
            End With
            oSchema.Add(OrganizationIdPropInfo)

            Dim OrganizationUnitIdPropInfo As New StringValuePropertyInfo
            With OrganizationUnitIdPropInfo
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
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 8
            End With
            oSchema.Add(OrganizationUnitIdPropInfo)

            Dim CourseCodePropInfo As New StringValuePropertyInfo
            With CourseCodePropInfo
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
                .AccessModifier = AccessModifiers.Public
                ' Course codes may be up to 24 characters, longer than the two organization
                ' fields.
                .MaxLength = 24
            End With
            oSchema.Add(CourseCodePropInfo)

            ' DocumentId is the only key part marked auto-numbered, and it starts at 0 until a
            ' number is assigned.
            Dim DocumentIdPropInfo As New LongValuePropertyInfo
            With DocumentIdPropInfo
                .Name = "DocumentId"
                .ColumnName = "DOC_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Doc Id"
                .Description = "Doc Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 4
                .AccessModifier = AccessModifiers.Public
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = 0L
                ' The accepted range runs from 0 to 999999999999, twelve digits; ConcurrencyId
                ' uses the same bounds.
                .MaxValue = 999999999999L
            End With
            oSchema.Add(DocumentIdPropInfo)

            ' A code property whose values come from a code list chosen by the Subsystem and Type
            ' parameters, here USR and COURSE_DOC_TYPE.
            Dim DocumentCodePropInfo As New CodePropertyInfo
            With DocumentCodePropInfo
                .Name = "DocumentCode"
                .ColumnName = "DOC_CODE"
                .Type = GetType(CALNENIX.API.Core.AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Doc Code"
                .Description = "Doc Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public

                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "COURSE_DOC_TYPE", False))
            End With
            oSchema.Add(DocumentCodePropInfo)

            ' DocumentSubcode is optional, unlike DocumentCode, and uses the AppSubcode type.
            Dim DocumentSubcodePropInfo As New CodePropertyInfo
            With DocumentSubcodePropInfo
                .Name = "DocumentSubcode"
                .ColumnName = "DOC_SUBCODE"
                .Type = GetType(CALNENIX.API.Core.AppSubcode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Doc Subcode"
                .Description = "Doc Subcode"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public

                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "COURSE_DOC_TYPE", False))
                ' Unlike the other parameters, this one points at another column, DOC_CODE, and is
                ' the only one created with True.
                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Code", "DOC_CODE", True))
            End With
            oSchema.Add(DocumentSubcodePropInfo)

            ' A required description of up to 255 characters.
            Dim DocumentDescriptionPropInfo As New StringValuePropertyInfo
            With DocumentDescriptionPropInfo
                .Name = "DocumentDescription"
                .ColumnName = "DOC_DESCR"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Doc Descr"
                .Description = "Doc Descr"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 255
            End With
            oSchema.Add(DocumentDescriptionPropInfo)

            Dim DocumentPathPropInfo As New StringValuePropertyInfo
            With DocumentPathPropInfo
                .Name = "DocumentPath"
                .ColumnName = "DOC_PATH"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Doc Path"
                .Description = "Doc Path"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' The path allows 8000 characters, far more than any other text column in this
                ' schema.
                .MaxLength = 8000
            End With
            oSchema.Add(DocumentPathPropInfo)

            ' Comments are optional and limited to 255 characters.
            Dim CommentsPropInfo As New StringValuePropertyInfo
            With CommentsPropInfo
                .Name = "Comments"
                .ColumnName = "COMMENTS"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Comments"
                .Description = "Comments"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 255
            End With
            oSchema.Add(CommentsPropInfo)

            ' AddedBy is required and limited to 20 characters; ChangedBy has the same limit but
            ' is optional.
            Dim AddedByPropInfo As New StringValuePropertyInfo
            With AddedByPropInfo
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Addoper"
                .Description = "Addoper"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            oSchema.Add(AddedByPropInfo)

            Dim AddedOnPropInfo As New DateValuePropertyInfo
            With AddedOnPropInfo
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Adddate"
                .Description = "Adddate"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' Date.Now is evaluated once, when the schema is built, so this default is that
                ' moment's time; CreateNew overwrites AddedOn with the time each item is created.
                .DefaultValue = Date.Now
            End With
            oSchema.Add(AddedOnPropInfo)

            Dim ChangedByPropInfo As New StringValuePropertyInfo
            With ChangedByPropInfo
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Modoper"
                .Description = "Modoper"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            oSchema.Add(ChangedByPropInfo)

            ' ChangedOn has no default and is optional, so it can stay unset until a record is
            ' changed.
            Dim ChangedOnPropInfo As New DateValuePropertyInfo
            With ChangedOnPropInfo
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Moddate"
                .Description = "Moddate"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            oSchema.Add(ChangedOnPropInfo)

            ' ConcurrencyId is required with a default of 0.
            Dim ConcurrencyIdPropInfo As New LongValuePropertyInfo
            With ConcurrencyIdPropInfo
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
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0L
                .MaxValue = 999999999999L
            End With
            oSchema.Add(ConcurrencyIdPropInfo)

            ' StartDate and EndDate are optional dates with no default, and nothing in this schema
            ' requires them to be in order.
            Dim StartDatePropInfo As New DateValuePropertyInfo
            With StartDatePropInfo
                .Name = "StartDate"
                .ColumnName = "START_DATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Start Date"
                .Description = "Start Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            oSchema.Add(StartDatePropInfo)

            Dim EndDatePropInfo As New DateValuePropertyInfo
            With EndDatePropInfo
                .Name = "EndDate"
                .ColumnName = "END_DATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "End Date"
                .Description = "End Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            oSchema.Add(EndDatePropInfo)

            ' DocumentType draws on the same USR and COURSE_DOC_TYPE code list as DocumentCode but
            ' maps to its own DOCUMENT_TYPE column.
            Dim CodepropInfo As New CodePropertyInfo
            With CodepropInfo
                .Name = "DocumentType"
                .ColumnName = "DOCUMENT_TYPE"
                .Type = GetType(CALNENIX.API.Core.AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Document Type"
                .Description = "Document Type"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public

                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "COURSE_DOC_TYPE", False))
            End With
            oSchema.Add(CodepropInfo)

            ' The schema takes effect only once it is added to Schemas, after all of its
            ' properties have been added.
            Schemas.Add(oSchema)

        End Sub

        ''' <summary>
        ''' Gets descriptors for the resolved item type, so the result follows whatever type App
        ''' maps to IUserDefinedCourseDocument.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim apiInterfaceType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedCourseDocument))
            ' Despite its name, apiInterfaceType holds the concrete type App returns, and
            ' FlattenHierarchy lets a public static PropertyDescriptors inherited from a base
            ' class be found.
            Dim method As System.Reflection.MethodInfo = apiInterfaceType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            If method Is Nothing Then
                ' When the item type declares no such method, the standard TypeDescriptor
                ' reflection over its public properties is used.
                Return System.ComponentModel.TypeDescriptor.GetProperties(apiInterfaceType)
            Else
                ' The method is static, so it is invoked with no target and no arguments, and its
                ' result is cast to a PropertyDescriptorCollection.
                Return CType(method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function
#End Region
    End Class

End Namespace
