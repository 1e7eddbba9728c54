' Provides a typed, read-only collection over the USR_OBNORA_VW_PRD_AttachedDocs view, built on
' BusinessObjectCollection. InitializeClass resolves the concrete list and item types from their
' interfaces, and InitializeSchema declares the view's sixteen columns, every one ReadOnly, for
' the base class to work from. Callers normally use Fill with a document id and a product id,
' which replaces any earlier filter with just those two criteria before the inherited Fill runs.
' The typed members wrap the untyped base ones, casting between IBusinessObject and the item
' interface, and AddNew chains CreateNew, Add and the indexer to hand back the appended item.
Option Strict Off
Option Explicit On

Imports CALNENIX
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports System.Runtime.Serialization

Namespace UserDefinedInfo
	''' <summary>
	''' Collection over the read-only view USR_OBNORA_VW_PRD_AttachedDocs. Concrete list and item
	''' types are resolved from their interfaces at run time rather than bound here.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedObnoraViewPrdAttacheddoces
		Inherits BusinessObjectCollection
		Implements IUserDefinedObnoraViewPrdAttacheddoces

#Region "  Constructors  "
		''' <summary>
		''' Each constructor only forwards to the matching BusinessObjectCollection constructor; the
		''' SerializationInfo overload passes deserialization data straight to the base.
		''' </summary>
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

#End Region

#Region "  InitializeClass  "

		Protected Overrides Sub InitializeClass()

			' Only a blank name is replaced, so a name given through the (Name, ParentObject)
			' constructor is kept.
			If (Name.Length = 0) Then Name = "UserDefinedObnoraViewPrdAttacheddoces"
			Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
			' _ListInterface must be set before InitializeSchema builds the schema, because the
			' schema takes its Name from _ListInterface.FullName.
			Me._ListInterface = GetType(IUserDefinedObnoraViewPrdAttacheddoces)
			' The concrete list and item types are whatever Global.App.GetAPITypeForInterface
			' returns for each interface at run time, so this class never binds them directly.
			Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)

			Me._ItemInterface = GetType(IUserDefinedObnoraViewPrdAttacheddocs)
			Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

		End Sub

#End Region

#Region "  Item Property  "

		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPrdAttacheddocs Implements IUserDefinedObnoraViewPrdAttacheddoces.Item

			Get

				' Out-of-range indexes return Nothing instead of throwing: with three items,
				' indexes 0 to 2 return items while -1 or 3 return Nothing, so callers must check
				' the result.
				If (nIndex >= 0 And nIndex < Me.Items.Count) Then
					Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewPrdAttacheddocs)
				Else
					Return Nothing
				End If

			End Get

		End Property

#End Region

#Region "  Fill Method  "

		''' <summary>
		''' The filter is reset first, so only these two criteria constrain the inherited Fill; each
		''' Long is turned into text with CStr, e.g. 42 becomes "42". The filter names must match
		''' the Name values declared for p0 and p15 in InitializeSchema.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal CustomerRelatedDocumentId As Long, ByVal ProductId As Long) Implements IUserDefinedObnoraViewPrdAttacheddoces.Fill

			Me.Filter.Reset()
			Me.Filter.Add("CustomerRelatedDocumentId", CStr(CustomerRelatedDocumentId))
			Me.Filter.Add("ProductId", CStr(ProductId))
			Me.Fill()

		End Sub

#End Region

#Region "  Add Method  "

		''' <summary>
		''' Returns Count - 1, the index of the last entry after the base Add, which AddNew relies
		''' on to read the new item back through the indexer.
		''' </summary>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPrdAttacheddocs) As Integer Implements IUserDefinedObnoraViewPrdAttacheddoces.Add

			MyBase.Add(CType(Item, IBusinessObject))
			Return (Me.Count - 1)

		End Function

#End Region

#Region "  AddNew Method  "

		Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewPrdAttacheddocs Implements IUserDefinedObnoraViewPrdAttacheddoces.AddNew

			' Creates a blank item, appends it, then reads it back at the index Add reported;
			' because of the indexer's range check, an unexpected index yields Nothing rather than
			' an exception.
			Return Me(Me.Add(Me.CreateNew))

		End Function

#End Region

#Region "  CreateNew Method  "

		Public Overloads Function CreateNew() As IUserDefinedObnoraViewPrdAttacheddocs Implements IUserDefinedObnoraViewPrdAttacheddoces.CreateNew

			' CType throws InvalidCastException if BaseCreateNew returns an object that does not
			' implement the item interface.
			Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewPrdAttacheddocs)

		End Function

#End Region

#Region "  Remove Method  "

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPrdAttacheddocs) Implements IUserDefinedObnoraViewPrdAttacheddoces.Remove

			MyBase.Remove(CType(Item, IBusinessObject))

		End Sub

#End Region

#Region "  InitializeSchema  "

		Protected Overrides Sub InitializeSchema()

			Dim Schema As ISchema

			' One schema describes the whole view; every property below uses
			' AccessModifiers.ReadOnly, matching the accessor-only properties of the item class.
			Schema = New Core.Schema
			Schema.Name = Me._ListInterface.FullName
			Schema.ItemCaption = "USR_OBNORA_VW_PRD_AttachedDocs"
			Schema.TableName = "USR_OBNORA_VW_PRD_AttachedDocs"
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View

			' Each descriptor pairs a property Name with its view ColumnName, e.g. AddedBy maps to
			' ADDOPER. Only CustomerRelatedDocumentId (KeyPosition 1) and ProductId (KeyPosition
			' 16) have a nonzero KeyPosition, and they are the same two values Fill filters on.
			Dim p0 As New Core.LongValuePropertyInfo
			With p0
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
				.AccessModifier = AccessModifiers.ReadOnly
				.DefaultValue = 0
				.MinValue = 0
				' Long ids are bounded from 0 to 999999999999, twelve digits; ConcurrencyId and
				' ProductId use the same range.
				.MaxValue = 999999999999
			End With

			Schema.Add(p0)

			Dim p1 As New Core.StringValuePropertyInfo
			With p1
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
				.AccessModifier = AccessModifiers.ReadOnly
				' MaxLength values are per-column character limits: 12 here, 24 for the document
				' code, subcode and year, 255 for description and comments, 8000 for the path, and
				' 20 for the two operator columns.
				.MaxLength = 12
			End With

			Schema.Add(p1)

			Dim p2 As New Core.IntegerValuePropertyInfo
			With p2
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
				.AccessModifier = AccessModifiers.ReadOnly
				.DefaultValue = 0
				.MinValue = 0
				' SubcustomerId is an Integer limited to 0 through 999.
				.MaxValue = 999
			End With

			Schema.Add(p2)

			Dim p3 As New Core.StringValuePropertyInfo
			With p3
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
				.AccessModifier = AccessModifiers.ReadOnly
				.MaxLength = 24
			End With

			Schema.Add(p3)

			Dim p4 As New Core.StringValuePropertyInfo
			With p4
				.Name = "RelatedDocumentSubcode"
				.ColumnName = "RELATED_DOC_SUBCODE"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Related Doc Subcode"
				.Description = "Related Doc Subcode"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadOnly
				.MaxLength = 24
			End With

			Schema.Add(p4)

			Dim p5 As New Core.StringValuePropertyInfo
			With p5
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
				.AccessModifier = AccessModifiers.ReadOnly
				.MaxLength = 255
			End With

			Schema.Add(p5)

			Dim p6 As New Core.StringValuePropertyInfo
			With p6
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
				.AccessModifier = AccessModifiers.ReadOnly
				.MaxLength = 8000
			End With

			Schema.Add(p6)

			' Date properties declare no default or bounds; RelatedDocumentDate and ChangedOn are
			' not required, while AddedOn is.
			Dim p7 As New Core.DateValuePropertyInfo
			With p7
				.Name = "RelatedDocumentDate"
				.ColumnName = "RELATED_DOC_DATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Related Doc Date"
				.Description = "Related Doc Date"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadOnly
			End With

			Schema.Add(p7)

			Dim p8 As New Core.StringValuePropertyInfo
			With p8
				.Name = "RelatedDocumentYear"
				.ColumnName = "RELATED_DOC_YEAR"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Related Doc Year"
				.Description = "Related Doc Year"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadOnly
				.MaxLength = 24
			End With

			Schema.Add(p8)

			Dim p9 As New Core.StringValuePropertyInfo
			With p9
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
				.AccessModifier = AccessModifiers.ReadOnly
				.MaxLength = 20
			End With

			Schema.Add(p9)

			Dim p10 As New Core.DateValuePropertyInfo
			With p10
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
				.AccessModifier = AccessModifiers.ReadOnly
			End With

			Schema.Add(p10)

			Dim p11 As New Core.StringValuePropertyInfo
			With p11
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Modoper"
				.Description = "Modoper"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadOnly
				.MaxLength = 20
			End With

			Schema.Add(p11)

			Dim p12 As New Core.DateValuePropertyInfo
			With p12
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
				.AccessModifier = AccessModifiers.ReadOnly
			End With

			Schema.Add(p12)

			Dim p13 As New Core.LongValuePropertyInfo
			With p13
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
				.AccessModifier = AccessModifiers.ReadOnly
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With

			Schema.Add(p13)

			Dim p14 As New Core.StringValuePropertyInfo
			With p14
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
				.AccessModifier = AccessModifiers.ReadOnly
				.MaxLength = 255
			End With

			Schema.Add(p14)

			Dim p15 As New Core.LongValuePropertyInfo
			With p15
				.Name = "ProductId"
				.ColumnName = "PRODUCT_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Product Id"
				.Description = "Product Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 16
				.AccessModifier = AccessModifiers.ReadOnly
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With

			Schema.Add(p15)

			' The schema is registered once, only after all sixteen properties have been added to
			' it.
			Schemas.Add(Schema)

		End Sub

#End Region

#Region "  PropertyDescriptors  "

		''' <summary>
		''' Shared, so item properties can be described without an instance. It resolves the
		''' concrete item type, prefers a public static PropertyDescriptors method found on that
		''' type or its base classes, and only when none exists falls back to
		''' TypeDescriptor.GetProperties on that type.
		''' </summary>
		Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

			Dim t As System.Type
			Dim m As System.Reflection.MethodInfo

			t = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewPrdAttacheddocs))
			' GetMethod by name alone throws AmbiguousMatchException if the type exposes more than
			' one public static PropertyDescriptors overload.
			m = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

			If m Is Nothing Then
				PropertyDescriptors = System.ComponentModel.TypeDescriptor.GetProperties(t)
			Else
				' Nothing is passed as the target because a static method needs no instance, and
				' as the argument list, so the method found must take no parameters.
				PropertyDescriptors = CType(m.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If

		End Function

#End Region

	End Class
End Namespace
