' Holds a list of membership dues history rows and tells the base collection how they map to the
' USR_MBR_DUES_HISTORY table. InitializeClass sets the collection's name and namespace, and
' resolves the list and item types from their interfaces through [Global].App. InitializeSchema
' lists the columns, with RateCode and StartDate as a two-part key, and Fill(RateCode, StartDate)
' filters on exactly those two columns before loading. New rows are made by CreateNew, which
' stamps AddedOn; AddNew chains CreateNew, Add and Item to return the row just appended. The
' shared PropertyDescriptors function describes the item type for binding without an instance.
Namespace UserDefinedInfo
''' <summary>
''' Concrete implementation of UserDefinedMembershipDuesHistories
''' </summary>
<Serializable()> _
Public Class UserDefinedMembershipDuesHistories
  Inherits Core.BusinessObjectCollection
  Implements IUserDefinedMembershipDuesHistories

#Region " DEFAULT CONSTRUCTORS "

	''' <summary>
	''' Every constructor only forwards to Core.BusinessObjectCollection, which then calls the
	''' overridden InitializeClass and InitializeSchema as it needs them.
	''' </summary>
	Sub New()
		MyBase.New()
	End Sub

	Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.New(OrgId, OrgUnitId)
	End Sub

	Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub

  ' Needed for Serialization/Deserialization
  Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
          ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#Region " OVERRIDDEN "

	Protected Overrides Sub InitializeClass()
		' The default name is used only when none is set yet, so a name already given to the
		' collection is kept.
		If Me.Name.Length = 0 Then Me.Name = "UserDefinedMembershipDuesHistories"
		Me.CALNENIXNamespace = Enumerations.NamespaceEnum.Membership
		Me._ListInterface = GetType(IUserDefinedMembershipDuesHistories)
		' The concrete list and item types come from the interface lookup in [Global].App, not
		' from a fixed class, so BaseCreateNew builds whatever type that lookup returns.
		Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
		Me._ItemInterface = GetType(IUserDefinedMembershipDuesHistory)
		Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
	End Sub

  Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMembershipDuesHistory Implements IUserDefinedMembershipDuesHistories.Item
    Get
      ' An index out of range returns Nothing instead of throwing; with three items, indexes -1
      ' and 3 both give Nothing.
      If nIndex >= 0 And nIndex < Me.Items.Count Then Return DirectCast(MyBase.Item(nIndex), IUserDefinedMembershipDuesHistory)

      Return Nothing
    End Get
  End Property

  Public Overridable Overloads Sub Fill(ByVal RateCode As String, ByVal StartDate As Date) Implements IUserDefinedMembershipDuesHistories.Fill
    ' Reset clears conditions from any earlier Fill, so the two key values here are the only
    ' filters applied.
    Me.Filter.Reset()
    Me.Filter.Add("RateCode", RateCode)
    ' CStr formats the date with the current culture and drops the time when it is midnight, so
    ' the filter text depends on the thread's culture settings.
    Me.Filter.Add("StartDate", CStr(StartDate))
    ' The parameterless base Fill runs the load with the filter built above.
    Fill()
  End Sub

  Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMembershipDuesHistory) As Integer Implements IUserDefinedMembershipDuesHistories.Add
    MyBase.Add(Item)
    ' The returned index is the last position, Count - 1; a list holding two items before the call
    ' returns 2.
    Return (Me.Count - 1)
  End Function

  Public Overridable Overloads Function AddNew() As IUserDefinedMembershipDuesHistory Implements IUserDefinedMembershipDuesHistories.AddNew
    ' Because Add reports the last index, Item returns the row just appended, or Nothing if the
    ' index falls outside the list.
    Return Me.Item(Me.Add(Me.CreateNew))
  End Function

  Public Overloads Function CreateNew() As IUserDefinedMembershipDuesHistory Implements IUserDefinedMembershipDuesHistories.CreateNew
    ' The new row is not in the collection yet; AddedOn is set to the moment of creation,
    ' overriding the schema default.
    Dim oItem As IUserDefinedMembershipDuesHistory = DirectCast(MyBase.BaseCreateNew, IUserDefinedMembershipDuesHistory)
    oItem.AddedOn = Date.Now
    Return oItem
  End Function

  Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMembershipDuesHistory) Implements IUserDefinedMembershipDuesHistories.Remove
    MyBase.Remove(Item)
  End Sub

  ''' <summary>
  ''' The KeyPosition values make RateCode (1) and StartDate (2) the composite key, the same pair
  ''' that Fill(RateCode, StartDate) filters on.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()
    Dim oSchema As Core.ISchema
    oSchema = New Core.Schema
    oSchema.Name = Me._ListInterface.FullName
    oSchema.ItemCaption = "Membership Dues History"
    oSchema.TableName = "USR_MBR_DUES_HISTORY"
    oSchema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table

    Dim oRateCode As New Core.CodePropertyInfo
    With oRateCode
      .Name = "RateCode"
      .ColumnName = "RATE_CODE"
      .Type = GetType(Core.AppCode)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
      .Caption = "Rate Code"
      .Description = "Rate Code"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 1
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      ' RateCode is a Core.AppCode value qualified by the parameters Subsystem = MBR and Type =
      ' RATE.
      .Parameters.Add(New Core.CodeParameter("Subsystem", "MBR", False))
      .Parameters.Add(New Core.CodeParameter("Type", "RATE", False))
    End With
    oSchema.Add(oRateCode)

    Dim oStartDate As New Core.DateValuePropertyInfo
    With oStartDate
      .Name = "StartDate"
      .ColumnName = "START_DATE"
      .Type = GetType(Date)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
      .Caption = "Start Date"
      .Description = "Start Date"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 2
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
    End With
    oSchema.Add(oStartDate)

    Dim oEndDate As New Core.DateValuePropertyInfo
    With oEndDate
      .Name = "EndDate"
      .ColumnName = "END_DATE"
      .Type = GetType(Date)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
      .Caption = "End Date"
      .Description = "End Date"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      ' KeyPosition 0, as on every column after the two keys, leaves EndDate out of the key; it is
      ' also optional.
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
    End With
    oSchema.Add(oEndDate)

    Dim oMinAmount As New Core.DecimalValuePropertyInfo
    With oMinAmount
      .Name = "MinAmount"
      .ColumnName = "MIN_AMOUNT"
      .Type = GetType(Decimal)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
      .Caption = "Min Amount"
      .Description = "Min Amount"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .DefaultValue = 0
      ' The range allows ten integer digits and two decimals, from -9999999999.99 to
      ' 9999999999.99, with 0 as the default.
      .MinValue = -9999999999.99D
      .MaxValue = 9999999999.99D
    End With
    oSchema.Add(oMinAmount)

    Dim oMaxAmount As New Core.DecimalValuePropertyInfo
    With oMaxAmount
      .Name = "MaxAmount"
      .ColumnName = "MAX_AMOUNT"
      .Type = GetType(Decimal)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
      .Caption = "Max Amount"
      .Description = "Max Amount"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .DefaultValue = 0
      .MinValue = -9999999999.99D
      .MaxValue = 9999999999.99D
    End With
    oSchema.Add(oMaxAmount)

    Dim oAddedBy As New Core.StringValuePropertyInfo
    With oAddedBy
      .Name = "AddedBy"
      .ColumnName = "ADDOPER"
      .Type = GetType(String)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
      .Caption = "Added By"
      .Description = "Added By"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      ' AddedBy is required and limited to 20 characters, the same length ChangedBy allows.
      .MaxLength = 20
    End With
    oSchema.Add(oAddedBy)

    Dim oAddedOn As New Core.DateValuePropertyInfo
    With oAddedOn
      .Name = "AddedOn"
      .ColumnName = "ADDDATE"
      .Type = GetType(Date)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
      .Caption = "Added On"
      .Description = "Added On"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the time
      ' each row is created.
      .DefaultValue = Date.Now
    End With
    oSchema.Add(oAddedOn)

    Dim oChangedBy As New Core.StringValuePropertyInfo
    With oChangedBy
      .Name = "ChangedBy"
      .ColumnName = "MODOPER"
      .Type = GetType(String)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
      .Caption = "Modified By"
      .Description = "Modified By"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 20
    End With
    oSchema.Add(oChangedBy)

    Dim oChangedOn As New Core.DateValuePropertyInfo
    With oChangedOn
      .Name = "ChangedOn"
      .ColumnName = "MODDATE"
      .Type = GetType(Date)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
      .Caption = "Modified On"
      .Description = "Modified On"
      .IsValueType = True
      ' ChangedOn and ChangedBy are optional, unlike AddedOn and AddedBy, so a row that has never
      ' been modified may leave them empty.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
    End With
    oSchema.Add(oChangedOn)

    Dim oConcurrencyId As New Core.LongValuePropertyInfo
    With oConcurrencyId
      .Name = "ConcurrencyId"
      .ColumnName = "CONCURRENCY_ID"
      .Type = GetType(Long)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
      .Caption = "Concurrency Id"
      .Description = "Concurrency Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .DefaultValue = 0
      .MinValue = 0L
      ' ConcurrencyId is required, defaults to 0 and may not be negative; the upper bound
      ' 999999999999 allows twelve digits.
      .MaxValue = 999999999999L
    End With
    oSchema.Add(oConcurrencyId)

    Dim oDiscountPercent As New Core.DecimalValuePropertyInfo
    With oDiscountPercent
      .Name = "DiscountPercent"
      .ColumnName = "DISCOUNT_PERCENT"
      .Type = GetType(Decimal)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
      .Caption = "Discount Percent"
      .Description = "Discount Percent"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .DefaultValue = 0
      ' DiscountPercent carries three decimals, from -999.999 to 999.999, so a value such as 12.5
      ' fits.
      .MinValue = -999.999D
      .MaxValue = 999.999D
    End With
    oSchema.Add(oDiscountPercent)

    ' The schema is registered only after all columns are added, so the base sees the full column
    ' list in one step.
    Schemas.Add(oSchema)
  End Sub

  ''' <summary>
  ''' Returns the property descriptors of the item type, resolved through the same interface lookup
  ''' as InitializeClass. FlattenHierarchy lets a public shared PropertyDescriptors inherited from a
  ''' base class be found. If the item type has no such method, the default TypeDescriptor view of
  ''' its public properties is returned instead.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
    Dim oType As System.Type

    oType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMembershipDuesHistory))
    Dim stcMethod As Reflection.MethodInfo
    stcMethod = oType.GetMethod("PropertyDescriptors", _
            Reflection.BindingFlags.Static Or _
            Reflection.BindingFlags.Public Or _
            Reflection.BindingFlags.FlattenHierarchy)

    If stcMethod Is Nothing Then Return System.ComponentModel.TypeDescriptor.GetProperties(oType)

    ' Both arguments are Nothing because the method is shared and takes no parameters; a result
    ' that is not a PropertyDescriptorCollection makes DirectCast throw InvalidCastException.
    Return DirectCast(stcMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)

  End Function

#End Region

End Class


End Namespace
