' Holds a list of project staff assignment records and defines how they map to the
' USR_MELSALIN_PROJECT_STAFF table. InitializeClass gives the list its default name and resolves
' the concrete list and item types from their interfaces through App, and InitializeSchema then
' registers one property per column. Fill(ProjectId, UserId) replaces the filter with both key
' values before running the base Fill. New records come from CreateNew, which stamps AddedOn;
' AddNew also appends the record and returns it by index. PropertyDescriptors lets callers get the
' item properties without an instance.
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo


    <Serializable()> _
    Public Class UserDefinedMelsalinProjectStaffs
        Inherits BusinessObjectCollection
        Implements IUserDefinedMelsalinProjectStaffs

#Region " Class Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                        ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' The name is set only when it is still empty, so a name passed to the (Name,
        ''' ParentObject) constructor is kept. The list and item types come from
        ''' App.GetAPITypeForInterface rather than being fixed to these classes.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Name.Length = 0 Then Name = "UserDefinedMelsalinProjectStaffs"
            CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedMelsalinProjectStaffs)
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedMelsalinProjectStaff)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

#Region " Interface Implementation IUserDefinedMelsalinProjectStaffs "

        ''' <summary>
        ''' An index outside 0 to Count - 1 returns Nothing instead of raising an error; for
        ''' example, with 3 items both Item(3) and Item(-1) return Nothing.
        ''' </summary>
        Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectStaff Implements IUserDefinedMelsalinProjectStaffs.Item
            Get
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return MyBase.Item(nIndex)
                End If
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Filter.Reset runs first so conditions from an earlier Fill do not pile up with the new
        ''' ones. ProjectId goes in as text, so 42 becomes "42", and both key columns are matched.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal ProjectId As Long, ByVal UserId As String) Implements IUserDefinedMelsalinProjectStaffs.Fill
            Filter.Reset()
            Filter.Add("ProjectId", CStr(ProjectId))
            Filter.Add("UserId", UserId)
            Fill()
        End Sub

        ''' <summary>
        ''' Returns Count - 1 after the base Add, so the result is the new item's index only if the
        ''' base appends at the end; with 2 items already present it returns 2.
        ''' </summary>
        Public Overridable Function Add(ByVal Item As IUserDefinedMelsalinProjectStaff) As Integer Implements IUserDefinedMelsalinProjectStaffs.Add
            MyBase.Add(CType(Item, IBusinessObject))
            Return Count - 1
        End Function

        ''' <summary>
        ''' CreateNew builds the record, Add appends it and returns its index, and Item turns that
        ''' index back into the typed record.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedMelsalinProjectStaff Implements IUserDefinedMelsalinProjectStaffs.AddNew
            Return Item(Add(CreateNew))
        End Function

        ''' <summary>
        ''' The record is only created, not added to this list; the caller must pass it to Add, as
        ''' AddNew does. AddedOn is set here so each record gets its own creation time.
        ''' </summary>
        Public Function CreateNew() As IUserDefinedMelsalinProjectStaff Implements IUserDefinedMelsalinProjectStaffs.CreateNew
            Dim oItem As IUserDefinedMelsalinProjectStaff = BaseCreateNew()
            oItem.AddedOn = Date.Now
            Return oItem
        End Function

        Public Overridable Sub Remove(ByVal Item As IUserDefinedMelsalinProjectStaff) Implements IUserDefinedMelsalinProjectStaffs.Remove
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

#End Region

#Region " InitializeSchema "

        ''' <summary>
        ''' Builds the single schema for this list; the property names given here are the keys the
        ''' item class uses with Getter and Setter.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim oSchema As ISchema = New Schema()
            oSchema.Name = _ListInterface.FullName
            oSchema.ItemCaption = "Melsalin Project Assigned Staff"
            oSchema.TableName = "USR_MELSALIN_PROJECT_STAFF"
            oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            'ProjectId
            'The ProjectId property.
            Dim oProjectId As New LongValuePropertyInfo
            With oProjectId
                .Name = "ProjectId"
                .ColumnName = "PROJECT_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Project Id"
                .Description = "Project Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' ProjectId is key part 1 and UserId key part 2; a KeyPosition of 0 on the other
                ' properties marks them as not part of the key.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Private
                .DefaultValue = 0
                ' The range allows ids from 0 to 999999999999; the default 0 sits at the lower
                ' bound.
                .MinValue = 0L
                .MaxValue = 999999999999L
            End With
            oSchema.Add(oProjectId)

            'UserId
            'The UserId property.
            Dim oUserId As New StringValuePropertyInfo
            With oUserId
                .Name = "UserId"
                .ColumnName = "USER_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "User Id"
                .Description = "User Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Private
                ' User ids are limited to 20 characters, the same limit as the AddedBy and
                ' ChangedBy user fields.
                .MaxLength = 20
            End With
            oSchema.Add(oUserId)

            Dim oAddedBy As New StringValuePropertyInfo
            With oAddedBy
                .Name = "AddedBy"
                ' The audit fields map to columns ADDOPER, ADDDATE, MODOPER and MODDATE, whose
                ' names differ from the property names.
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            oSchema.Add(oAddedBy)

            Dim oAddedOn As New DateValuePropertyInfo
            With oAddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' Date.Now is read once, when this schema is built, and not again for each new
                ' row, so CreateNew sets AddedOn to the time each row is created.
                .DefaultValue = Date.Now
            End With
            oSchema.Add(oAddedOn)

            Dim oChangedBy As New StringValuePropertyInfo
            With oChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' The modified-by and modified-on fields are optional, unlike the added fields, so
                ' a record that was never changed can leave them empty.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            oSchema.Add(oChangedBy)

            Dim oChangedOn As New DateValuePropertyInfo
            With oChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
            End With
            oSchema.Add(oChangedOn)

            'ConcurrencyId
            'The ConcurrencyId property.
            Dim oConcurrencyId As New LongValuePropertyInfo
            With oConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' Required and defaulting to 0, with the same 0 to 999999999999 range as
                ' ProjectId.
                .DefaultValue = 0
                .MinValue = 0L
                .MaxValue = 999999999999L
            End With
            oSchema.Add(oConcurrencyId)

            ' The schema takes effect only once it is added to Schemas; properties added to
            ' oSchema after this line would be missed.
            Schemas.Add(oSchema)
        End Sub

#End Region

#Region " PropertyDescriptors "

        ''' <summary>
        ''' Resolves the concrete item type and looks for a public Shared PropertyDescriptors method
        ''' on it, including one inherited through FlattenHierarchy. If found, it is invoked with no
        ''' instance and no arguments. Otherwise the descriptors come from
        ''' TypeDescriptor.GetProperties on that type.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim mMethod As System.Reflection.MethodInfo
            Dim mType As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectStaff))
            mMethod = mType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            If mMethod Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(mType)
            Else
                Return CType(mMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function

#End Region

    End Class

End Namespace
