' Describes a database view to the API layer as a schema of typed properties, and exposes the
' component-model property descriptors for its item type. InitializeSchema builds one Schema
' object, adds a property-info object for each view column in a fixed order, and registers the
' schema in Schemas only at the end. Each entry pairs an API property name with a view column
' name, a .NET type, a required flag, and a length or numeric range. PropertyDescriptors resolves
' the concrete item type at run time and forwards to that type's own static PropertyDescriptors
' method when one exists.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Reflection
Imports CALNENIX.Shared.Utilities
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo


#Region "Collection Class"

  Partial Public Class UserDefinedObnoraViewCmAttacheddoces

#Region "Business Methods"

    ''' <summary>
    ''' Reads _ListInterface, so it depends on InitializeClass in the companion file having assigned
    ''' that field first; otherwise FullName would be read from Nothing.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      Dim s As ISchema
      s = New Schema()
      ' The schema is named after the list interface's full name rather than the view, which ties
      ' it to the collection type; ItemCaption and TableName carry the view name instead.
      s.Name = _ListInterface.FullName
      s.ItemCaption = "USR_OBNORA_VW_CM_AttachedDocs"
      s.TableName = "USR_OBNORA_VW_CM_AttachedDocs"
      ' Marked as a view rather than a table, and each block below maps one view column to one API
      ' property.
      s.DatabaseObjectType = DatabaseObjectTypeEnum.View

      ' KeyPosition 1 here and 17 on ChangeId are the only non-zero key positions in this schema,
      ' and they match the two values that the collection's Fill filters on.
      Dim CustomerRelatedDocumentIdProp As New LongValuePropertyInfo
      With CustomerRelatedDocumentIdProp
        .Name = "CustomerRelatedDocumentId"
        .ColumnName = "CUS_RELATED_DOC_ID"
        .Type = GetType(Long)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Cus Related Doc Id"
        .Description = "Cus Related Doc Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        ' The MaxValue of 999999999999 has twelve digits and fits easily in a Long; the same range
        ' recurs for ConcurrencyId and ChangeId.
        .MaxValue = 999999999999
      End With
      s.Add(CustomerRelatedDocumentIdProp)

      Dim MasterCustomerIdProp As New StringValuePropertyInfo
      With MasterCustomerIdProp
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        ' MaxLength 12 is the limit the schema records for this column, and Unicode is False here
        ' as on every column in this schema.
        .MaxLength = 12
      End With
      s.Add(MasterCustomerIdProp)

      Dim SubcustomerIdProp As New IntegerValuePropertyInfo
      With SubcustomerIdProp
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(Integer)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        ' SubcustomerId is an Integer limited to 0 through 999, so a value such as 1000 falls
        ' outside the recorded range.
        .MaxValue = 999
      End With
      s.Add(SubcustomerIdProp)

      Dim RelatedDocumentCodeProp As New StringValuePropertyInfo
      With RelatedDocumentCodeProp
        .Name = "RelatedDocumentCode"
        .ColumnName = "RELATED_DOC_CODE"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Related Doc Code"
        .Description = "Related Doc Code"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 24
      End With
      s.Add(RelatedDocumentCodeProp)

      Dim RelatedDocumentSubcodeProp As New StringValuePropertyInfo
      With RelatedDocumentSubcodeProp
        .Name = "RelatedDocumentSubcode"
        .ColumnName = "RELATED_DOC_SUBCODE"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Related Doc Subcode"
        .Description = "Related Doc Subcode"
        .IsValueType = True
        ' Required flags vary between columns: the subcode is optional, while the code,
        ' description and path are required.
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 24
      End With
      s.Add(RelatedDocumentSubcodeProp)

      Dim RelatedDocumentDescriptionProp As New StringValuePropertyInfo
      With RelatedDocumentDescriptionProp
        .Name = "RelatedDocumentDescription"
        .ColumnName = "RELATED_DOC_DESCR"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Related Doc Descr"
        .Description = "Related Doc Descr"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 255
      End With
      s.Add(RelatedDocumentDescriptionProp)

      Dim RelatedDocumentPathProp As New StringValuePropertyInfo
      With RelatedDocumentPathProp
        .Name = "RelatedDocumentPath"
        .ColumnName = "RELATED_DOC_PATH"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Related Doc Path"
        .Description = "Related Doc Path"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        ' The path and, further down, the opportunity code allow up to 8000, the largest length in
        ' this schema.
        .MaxLength = 8000
      End With
      s.Add(RelatedDocumentPathProp)

      Dim RelatedDocumentDateProp As New DateValuePropertyInfo
      With RelatedDocumentDateProp
        .Name = "RelatedDocumentDate"
        .ColumnName = "RELATED_DOC_DATE"
        ' Date columns set no DefaultValue, MinValue or MaxValue, unlike the Long and Integer
        ' columns.
        .Type = GetType(Date)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Related Doc Date"
        .Description = "Related Doc Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
      End With
      s.Add(RelatedDocumentDateProp)

      Dim RelatedDocumentYearProp As New StringValuePropertyInfo
      With RelatedDocumentYearProp
        .Name = "RelatedDocumentYear"
        .ColumnName = "RELATED_DOC_YEAR"
        ' The year is held as a string of up to 24 rather than as a number, so no numeric range
        ' applies to it.
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Related Doc Year"
        .Description = "Related Doc Year"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 24
      End With
      s.Add(RelatedDocumentYearProp)

      Dim AddoperProp As New StringValuePropertyInfo
      With AddoperProp
        ' The API name differs from the column name here: AddedBy reads ADDOPER, and the next
        ' three blocks map AddedOn, ChangedBy and ChangedOn to ADDDATE, MODOPER and MODDATE, while
        ' the captions keep the column-based wording.
        .Name = "AddedBy"
        .ColumnName = "ADDOPER"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Addoper"
        .Description = "Addoper"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 20
      End With
      s.Add(AddoperProp)

      Dim AdddateProp As New DateValuePropertyInfo
      With AdddateProp
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(Date)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Adddate"
        .Description = "Adddate"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
      End With
      s.Add(AdddateProp)

      Dim ModoperProp As New StringValuePropertyInfo
      With ModoperProp
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Modoper"
        .Description = "Modoper"
        .IsValueType = True
        ' Only the creation operator and date are required; the modification operator and date are
        ' optional.
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 20
      End With
      s.Add(ModoperProp)

      Dim ModdateProp As New DateValuePropertyInfo
      With ModdateProp
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(Date)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Moddate"
        .Description = "Moddate"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
      End With
      s.Add(ModdateProp)

      ' ConcurrencyId is required and defaults to 0, but it has KeyPosition 0 and so is not part
      ' of the key.
      Dim ConcurrencyIdProp As New LongValuePropertyInfo
      With ConcurrencyIdProp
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
        .AccessModifier = AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      s.Add(ConcurrencyIdProp)

      Dim CommentsProp As New StringValuePropertyInfo
      With CommentsProp
        .Name = "Comments"
        .ColumnName = "COMMENTS"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Comments"
        .Description = "Comments"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 255
      End With
      s.Add(CommentsProp)

      Dim UserDefinedOpportunityCodeProp As New StringValuePropertyInfo
      With UserDefinedOpportunityCodeProp
        .Name = "UserDefinedOpportunityCode"
        .ColumnName = "USR_OPPORTUNITY_CODE"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Opportunity Code"
        .Description = "Opportunity Code"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 8000
      End With
      s.Add(UserDefinedOpportunityCodeProp)

      Dim ChangeIdProp As New LongValuePropertyInfo
      With ChangeIdProp
        .Name = "ChangeId"
        .ColumnName = "CHANGE_ID"
        .Type = GetType(Long)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Change Id"
        .Description = "Change Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' KeyPosition 17 equals this block's place in the order of additions, just as 1 does for
        ' CustomerRelatedDocumentId.
        .KeyPosition = 17
        .AccessModifier = AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      s.Add(ChangeIdProp)

      Dim ChangeNameProp As New StringValuePropertyInfo
      With ChangeNameProp
        .Name = "ChangeName"
        .ColumnName = "CHANGE_NAME"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Change Name"
        .Description = "Change Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Public
        .MaxLength = 50
      End With
      s.Add(ChangeNameProp)

      ' The schema is registered only after every property has been added, so it appears in
      ' Schemas already complete.
      Me.Schemas.Add(s)
    End Sub

    ''' <summary>
    ''' Returns a System.ComponentModel.PropertyDescriptorCollection containing
    ''' the BusinessObjectPropertyDescriptors available for this type.
    ''' </summary>
    ''' <remarks>
    ''' Applications should not call this method directly. It is called by
    ''' component model code.
    ''' </remarks>
    Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
      ' Uses the item interface, not the list interface, so the descriptors describe the
      ' properties of a single row.
      Dim oType As Type, oMethod As MethodInfo
      ' App maps the interface to its concrete API type at run time.
      oType = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewCmAttacheddocs))
      ' Combining FlattenHierarchy with Static lets the lookup find a public shared
      ' PropertyDescriptors method inherited from a base class, not only one declared on the type
      ' itself.
      oMethod = oType.GetMethod("PropertyDescriptors", _
                                           BindingFlags.Static _
                                           Or BindingFlags.Public _
                                           Or BindingFlags.FlattenHierarchy)
      ' If no such method exists, it falls back to the standard reflection-based descriptors of
      ' the concrete type.
      If oMethod Is Nothing Then
        Return TypeDescriptor.GetProperties(oType)
      End If
      ' Invoked with no target and no arguments because the method is shared and parameterless;
      ' the result is cast to PropertyDescriptorCollection.
      Return CType(oMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
    End Function

#End Region

  End Class

#End Region

End Namespace
