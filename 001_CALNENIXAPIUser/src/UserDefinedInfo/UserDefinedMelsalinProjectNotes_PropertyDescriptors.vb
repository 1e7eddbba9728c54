' Completes UserDefinedMelsalinProjectNotes with a shared descriptor lookup and the schema that
' binds item properties to database columns. PropertyDescriptors resolves the item type from its
' interface and prefers that type's own static PropertyDescriptors method, falling back to
' reflection-based descriptors. InitializeSchema builds one Schema for table
' USR_MELSALIN_PROJECT_NOTE, adds a property info for each item property with its column, type,
' key position and limits, and registers it in Schemas. It reads _ListInterface, so
' InitializeClass must run before it.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core
Imports System.Reflection
Imports System.ComponentModel

Namespace UserDefinedInfo
Partial Public Class UserDefinedMelsalinProjectNotes


#Region "Factory Methods"

  ''' <summary>
  ''' Shared, so callers can get item descriptors without creating a list.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
    Dim Type As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectNote))
    ' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class of the
    ' item type be found as well.
    Dim m As MethodInfo = Type.GetMethod("PropertyDescriptors", BindingFlags.FlattenHierarchy Or BindingFlags.Static Or BindingFlags.Public)
    ' With no such method, descriptors come from TypeDescriptor, built from the type's public
    ' properties.
    If m Is Nothing Then Return TypeDescriptor.GetProperties(Type)
    ' The method is static and called with no arguments, so the method found must take no
    ' parameters and return a PropertyDescriptorCollection.
    Return CType(m.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
  End Function

#End Region

#Region "Initialization"

  ''' <summary>
  ''' Maps each item property to a column of USR_MELSALIN_PROJECT_NOTE. Each Name here must match the
  ''' string used in that property's Getter and Setter.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()
    Dim Schema As ISchema = New Schema

    ' _ListInterface is set in InitializeClass; if that has not run, it is Nothing and FullName
    ' fails.
    Schema.Name = Me._ListInterface.FullName
    Schema.ItemCaption = "Melsalin Project Note"
    Schema.TableName = "USR_MELSALIN_PROJECT_NOTE"
    Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table


    Dim ProjectIdInfo As New LongValuePropertyInfo
    With ProjectIdInfo
      .Name = "ProjectId"
      .ColumnName = "PROJECT_ID"
      .Type = GetType(Long)
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Project Id"
      .Description = "Project Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' KeyPosition 1 and 2 make ProjectId then NoteId the composite key; 0 marks a column outside
      ' the key.
      .KeyPosition = 1
      .AccessModifier = Enumerations.AccessModifiers.Private
      .DefaultValue = 0
      .MinValue = 0
      ' Range 0 to 999999999999 allows at most 12 digits and no negative values, well inside Long.
      .MaxValue = 999999999999
    End With
    Schema.Add(CType(ProjectIdInfo, IPropertyInfo))

    Dim NoteIdInfo As New LongValuePropertyInfo
    With NoteIdInfo
      .Name = "NoteId"
      .ColumnName = "NOTE_ID"
      .Type = GetType(Long)
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Note Id"
      .Description = "Note Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 2
      .AccessModifier = Enumerations.AccessModifiers.Private
      ' NoteId is the only property marked auto-numbered; ProjectId is required but has no
      ' automatic value beyond its default 0.
      .IsAutoNumbered = True
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999999999999
    End With
    Schema.Add(CType(NoteIdInfo, IPropertyInfo))

    Dim NoteCategoryCodeInfo As New CodePropertyInfo
    With NoteCategoryCodeInfo
      .Name = "NoteCategoryCode"
      .ColumnName = "NOTE_CATEGORY_CODE"
      ' The schema type is AppCode, while the item property exposes it as ICode.
      .Type = GetType(AppCode)
      .PropertyType = Enumerations.PropertyTypeEnum.Code
      .Caption = "Note Category Code"
      .Description = "Note Category Code"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Private
      ' The Subsystem USR and Type PROJECT_COMMENT parameters belong to this code property only,
      ' with False passed as the third argument for both.
      .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
      .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "PROJECT_COMMENT", False))
    End With
    Schema.Add(CType(NoteCategoryCodeInfo, IPropertyInfo))

    ' No MaxLength is set for NoteText, unlike AddedBy and ChangedBy.
    Dim NoteTextInfo As New StringValuePropertyInfo
    With NoteTextInfo
      .Name = "NoteText"
      .ColumnName = "NOTE_TEXT"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Note Text"
      .Description = "Note Text"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Private
    End With
    Schema.Add(CType(NoteTextInfo, IPropertyInfo))

    Dim InvoiceFlagInfo As New BooleanValuePropertyInfo
    With InvoiceFlagInfo
      .Name = "InvoiceFlag"
      .ColumnName = "INVOICE_FLAG"
      .Type = GetType(System.Boolean)
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Invoice Flag"
      .Description = "Invoice Flag"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Private
      ' Unless set, a note has InvoiceFlag False.
      .DefaultValue = False
    End With
    Schema.Add(CType(InvoiceFlagInfo, IPropertyInfo))

    Dim AddedByInfo As New StringValuePropertyInfo
    With AddedByInfo
      .Name = "AddedBy"
      ' Getter and Setter use the Name AddedBy; ADDOPER is the database column it maps to.
      .ColumnName = "ADDOPER"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Added By"
      .Description = "Added By"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Private
      ' Values longer than 20 characters exceed the limit set for this column.
      .MaxLength = 20
    End With
    Schema.Add(CType(AddedByInfo, IPropertyInfo))

    Dim AddedOnInfo As New DateValuePropertyInfo
    With AddedOnInfo
      .Name = "AddedOn"
      .ColumnName = "ADDDATE"
      .Type = GetType(Date)
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Added On"
      .Description = "Added On"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Private
      ' Date.Now is read once, when InitializeSchema runs, so CreateNew sets AddedOn to the
      ' time each note is created.
      .DefaultValue = Date.Now()
    End With
    ' AddedBy and AddedOn are both required, so a note needs AddedBy set before it meets the
    ' schema; CreateNew supplies only AddedOn.
    Schema.Add(CType(AddedOnInfo, IPropertyInfo))

    Dim ChangedByInfo As New StringValuePropertyInfo
    With ChangedByInfo
      .Name = "ChangedBy"
      .ColumnName = "MODOPER"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      ' The caption says Modified By while the property is ChangedBy; the Name, not the caption,
      ' must match the item's Getter and Setter.
      .Caption = "Modified By"
      .Description = "Modified By"
      .IsValueType = True
      ' ChangedBy and ChangedOn are optional, so a new note may leave them unset.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Private
      .MaxLength = 20
    End With
    Schema.Add(CType(ChangedByInfo, IPropertyInfo))

    Dim ChangedOnInfo As New DateValuePropertyInfo
    With ChangedOnInfo
      .Name = "ChangedOn"
      .ColumnName = "MODDATE"
      .Type = GetType(Date)
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Modified On"
      .Description = "Modified On"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Private
    End With
    Schema.Add(CType(ChangedOnInfo, IPropertyInfo))

    Dim ConcurrencyIdInfo As New LongValuePropertyInfo
    With ConcurrencyIdInfo
      .Name = "ConcurrencyId"
      .ColumnName = "CONCURRENCY_ID"
      ' System.Int64 is the same type as Long used for the other numeric properties.
      .Type = GetType(System.Int64)
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Concurrency Id"
      .Description = "Concurrency Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Private
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999999999999
    End With
    Schema.Add(CType(ConcurrencyIdInfo, IPropertyInfo))

    ' The schema is registered only after all nine property infos have been added.
    Me.Schemas.Add(Schema)
  End Sub

#End Region


End Class
End Namespace
