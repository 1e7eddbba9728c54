' Defines the collection of plan-note business objects and the schema describing their columns.
' InitializeClass sets the collection's name and resolves the concrete list and item types from
' their interfaces. InitializeSchema then reads _ListInterface to name the schema, so it depends
' on InitializeClass having run first. Fill loads notes by filtering on all four key properties,
' while CreateNew, Add and AddNew build and append new notes and hand them back through the
' range-checked Item indexer. The shared PropertyDescriptors method exposes the item type's
' property descriptors without needing any instance.
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

#Region "UserDefinedPelvinexPlanNotes Class"

    ''' <summary>
    ''' Collection of plan notes. The schema below maps each note to USR_PELVINEX_PLAN_NOTE and sets
    ''' the key order, length limits and defaults.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedPelvinexPlanNotes
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedPelvinexPlanNotes

#Region "UserDefinedPelvinexPlanNotes Constructors"

        Public Sub New()
            MyBase.New()
        End Sub


        ''' <summary>
        ''' Passes the two organization identifiers straight to the base collection.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        ''' <summary>
        ''' The Name given here survives initialization, because InitializeClass replaces Name only
        ''' when its length is 0.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        ''' <summary>
        ''' Deserialization constructor; all restoring is left to the base collection.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

        ''' <summary>
        ''' The default name is applied only when Name is empty, so a name supplied through a
        ''' constructor is kept. The list and item types are not fixed in this file:
        ''' [Global].App.GetAPITypeForInterface maps each interface to a concrete type at run time.
        ''' PropertyDescriptors repeats the same lookup for the item interface.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Name.Length = 0 Then Name = "UserDefinedPelvinexPlanNotes"
            CALNENIXNamespace = NamespaceEnum.App_UserDefinedInfo
            _ListInterface = GetType(IUserDefinedPelvinexPlanNotes)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedPelvinexPlanNote)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub


        ''' <summary>
        ''' Shadows the base indexer to return the typed note interface. An out-of-range index gives
        ''' Nothing instead of an exception. For example, with 3 items, index 3 or -1 fails the test
        ''' and returns Nothing, while indexes 0 to 2 go to MyBase.Item. Callers must check the
        ''' result for Nothing.
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexPlanNote Implements IUserDefinedPelvinexPlanNotes.Item
            Get
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return MyBase.Item(nIndex)
                Else
                    Return Nothing
                End If
            End Get
        End Property


        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, _
                                            ByVal SubcustomerId As Integer, _
                                            ByVal PlanId As Long, _
                                            ByVal NoteId As Long) Implements IUserDefinedPelvinexPlanNotes.Fill
            ' Reset clears any criteria left over from an earlier load, so the four Adds below
            ' make up the whole filter.
            Filter.Reset()
            ' These four filter names are the properties given KeyPosition 1 to 4 in
            ' InitializeSchema, so the load targets one full note key.
            Filter.Add("MasterCustomerId", MasterCustomerId)
            Filter.Add("SubcustomerId", SubcustomerId)
            Filter.Add("PlanId", PlanId)
            Filter.Add("NoteId", NoteId)
            ' The parameterless base Fill performs the load using the filter just built.
            Fill()
        End Sub


        ''' <summary>
        ''' The returned index is Count - 1, the last position. For example, with 2 notes already
        ''' held, Add makes Count 3 and returns 2, which AddNew passes to the indexer.
        ''' </summary>
        Public Overridable Shadows Function Add(Byval Item As IUserDefinedPelvinexPlanNote) As Integer Implements IUserDefinedPelvinexPlanNotes.Add
            MyBase.Add(Item)
            Return Count - 1
        End Function


        Public Overridable Shadows Function AddNew() As IUserDefinedPelvinexPlanNote Implements IUserDefinedPelvinexPlanNotes.AddNew
            ' Creates the note, appends it, then reads it back through the Item indexer at the
            ' returned index. The caller therefore receives the instance now held by the
            ' collection.
            Return Me(Add(CreateNew))
        End Function

        Public Shadows Function CreateNew() As IUserDefinedPelvinexPlanNote Implements IUserDefinedPelvinexPlanNotes.CreateNew
            ' The object from BaseCreateNew is taken as the note interface on assignment, so
            ' AddedOn can be set through it.
            Dim NewItem As IUserDefinedPelvinexPlanNote = MyBase.BaseCreateNew
            NewItem.AddedOn = Date.Now
            Return NewItem
        End Function


        Public Overridable Shadows Sub Remove(Byval Item As IUserDefinedPelvinexPlanNote) Implements IUserDefinedPelvinexPlanNotes.Remove
            ' Delegates to the base; this Shadows overload only narrows the parameter to the note
            ' interface.
            MyBase.Remove(Item)
        End Sub

        ''' <summary>
        ''' Reads _ListInterface for the schema name, so it must run after InitializeClass has set
        ''' that field. If it ran first, FullName would be read from Nothing.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim AddedByInfo As CALNENIX.API.Core.StringValuePropertyInfo
            Dim AddedOnInfo As CALNENIX.API.Core.DateValuePropertyInfo
            Dim ChangedByInfo As CALNENIX.API.Core.StringValuePropertyInfo
            Dim ChangedOnInfo As CALNENIX.API.Core.DateValuePropertyInfo
            Dim ConcurrencyIdInfo As CALNENIX.API.Core.LongValuePropertyInfo
            Dim MasterCustomerIdInfo As CALNENIX.API.Core.StringValuePropertyInfo
            Dim NoteIdInfo As CALNENIX.API.Core.LongValuePropertyInfo
            Dim NoteInfo As CALNENIX.API.Core.StringValuePropertyInfo
            Dim Schema As ISchema

            ' Property infos are added in key order. The schema is registered in Schemas only at
            ' the end, after every property info has been added.
            Schema = New CALNENIX.API.Core.Schema
            Schema.Name = _ListInterface.FullName
            Schema.ItemCaption = "Pelvinex Plan Note"
            Schema.TableName = "USR_PELVINEX_PLAN_NOTE"
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            MasterCustomerIdInfo = New CALNENIX.API.Core.StringValuePropertyInfo
            Dim PersistFlagInfo As CALNENIX.API.Core.BooleanValuePropertyInfo
            Dim PlanIdInfo As CALNENIX.API.Core.LongValuePropertyInfo
            Dim SubcustomerIdInfo As CALNENIX.API.Core.IntegerValuePropertyInfo
            With MasterCustomerIdInfo
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Persistent
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 1 to 4 on MasterCustomerId, SubcustomerId, PlanId and NoteId forms
                ' the composite key; 0 marks a non-key column.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Private
                ' Limits the customer id to 12 characters.
                .MaxLength = 12
            End With
            Schema.Add(MasterCustomerIdInfo)

            SubcustomerIdInfo = New CALNENIX.API.Core.IntegerValuePropertyInfo
            With SubcustomerIdInfo
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.Persistent
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Private
                ' Defaults to 0, and MinValue/MaxValue bound it from 0 to 999, so 1000 is out of
                ' range.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            Schema.Add(SubcustomerIdInfo)

            PlanIdInfo = New CALNENIX.API.Core.LongValuePropertyInfo
            With PlanIdInfo
                .Name = "PlanId"
                .ColumnName = "PLAN_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Persistent
                .Caption = "Plan Id"
                .Description = "Plan Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.Private
                .DefaultValue = 0
                .MinValue = 0
                ' A 12-digit upper bound, which NoteId and ConcurrencyId share.
                .MaxValue = 999999999999
            End With
            Schema.Add(PlanIdInfo)

            NoteIdInfo = New CALNENIX.API.Core.LongValuePropertyInfo
            With NoteIdInfo
                .Name = "NoteId"
                .ColumnName = "NOTE_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Persistent
                .Caption = "Note Id"
                .Description = "Note Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 4
                .AccessModifier = AccessModifiers.Private
                ' NoteId is the only auto-numbered property. The other three key parts are
                ' required and not auto-numbered, so they have to be given values on a new note.
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            Schema.Add(NoteIdInfo)

            NoteInfo = New CALNENIX.API.Core.StringValuePropertyInfo
            With NoteInfo
                .Name = "Note"
                .ColumnName = "NOTE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Persistent
                .Caption = "Note"
                .Description = "Note"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' Note is the one optional content column and is capped at 2000 characters.
                .MaxLength = 2000
            End With
            Schema.Add(NoteInfo)

            AddedByInfo = New CALNENIX.API.Core.StringValuePropertyInfo
            With AddedByInfo
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Persistent
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' Required, yet nothing in this class fills it; CreateNew stamps only AddedOn.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            Schema.Add(AddedByInfo)

            AddedOnInfo = New CALNENIX.API.Core.DateValuePropertyInfo
            With AddedOnInfo
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Persistent
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn when
                ' each note is created.
                .DefaultValue = Date.Now
            End With
            Schema.Add(AddedOnInfo)

            ChangedByInfo = New CALNENIX.API.Core.StringValuePropertyInfo
            With ChangedByInfo
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Persistent
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' ChangedBy and ChangedOn are optional, unlike their required Added counterparts.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            Schema.Add(ChangedByInfo)

            ChangedOnInfo = New CALNENIX.API.Core.DateValuePropertyInfo
            With ChangedOnInfo
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Persistent
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
            End With
            Schema.Add(ChangedOnInfo)

            ConcurrencyIdInfo = New CALNENIX.API.Core.LongValuePropertyInfo
            With ConcurrencyIdInfo
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Persistent
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                ' Required, with a default of 0 and a range from 0 up to the same 12-digit maximum
                ' used by the ids.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            Schema.Add(ConcurrencyIdInfo)

            PersistFlagInfo = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With PersistFlagInfo
                .Name = "PersistFlag"
                .ColumnName = "PERSIST_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.Persistent
                .Caption = "Persist Flag"
                .Description = "Persist Flag"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' PersistFlag is the only Boolean column. It is optional and defaults to False.
                .DefaultValue = False
            End With
            Schema.Add(PersistFlagInfo)

            ' Adds the completed schema to the collection's Schemas.
            Schemas.Add(Schema)
        End Sub

        ''' <summary>
        ''' Shared, so the descriptors are available without a collection or note instance. It looks
        ''' for a public static PropertyDescriptors method on the resolved item type, and
        ''' FlattenHierarchy includes one declared on a base class. When the item type has no such
        ''' method, TypeDescriptor.GetProperties reflects over the type's properties directly.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim DescriptorMethod As System.Reflection.MethodInfo
            Dim ItemType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedPelvinexPlanNote))
            DescriptorMethod = ItemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            If DescriptorMethod Is Nothing Then
                Return TypeDescriptor.GetProperties(ItemType)
            Else
                ' The static method is invoked with no target and no arguments. Its result is cast
                ' to PropertyDescriptorCollection, so the method found must return that type.
                Return CType(DescriptorMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function
    End Class

#End Region

End Namespace
