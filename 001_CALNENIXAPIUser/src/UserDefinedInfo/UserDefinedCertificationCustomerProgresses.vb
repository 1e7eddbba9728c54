' Holds a typed list of customer certification progress rows that map to the table
' USR_CRT_CUSTOMER_PROGRESS, on top of BusinessObjectCollection. InitializeClass looks up the
' concrete list and item types from their interfaces at run time, and InitializeSchema then
' describes every column, keyed on four fields. The four-argument Fill rebuilds the filter from
' those same four key fields and then loads through the base Fill. AddNew chains CreateNew, Add
' and the index-checked Item to return a freshly stamped item. The shared PropertyDescriptors
' works without an instance and hands the work to the resolved item type.
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
''' <summary>
''' The Serializable attribute and the constructor that takes SerializationInfo and StreamingContext
''' go together, so the runtime formatter can rebuild this collection through the base's
''' serialization state.
''' </summary>
<Serializable()> _
Public Class UserDefinedCertificationCustomerProgresses
  Inherits BusinessObjectCollection
  Implements IUserDefinedCertificationCustomerProgresses

#Region " Construction "
  ''' <summary>
  ''' Each constructor only forwards its arguments to the matching base constructor and sets no
  ''' state of its own here.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub
  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.new(OrgId,OrgUnitId)
  End Sub
  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    MyBase.New(Name,ParentObject)
  End Sub
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                 ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#Region " Collection Class Implementation "
  Protected Overrides Sub InitializeClass()
    ' A name that is already non-empty is kept, and only an empty one falls back to the class
    ' name.
    If Name.Length = 0 Then Name = "UserDefinedCertificationCustomerProgresses"
    CALNENIXNamespace = Enumerations.NamespaceEnum.User
    _ListInterface = GetType(IUserDefinedCertificationCustomerProgresses)
    ' The concrete types are looked up at run time from the interfaces, so they follow whatever
    ' mapping App holds for each interface rather than being fixed in this class.
    _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
    _ItemInterface = GetType(IUserDefinedCertificationCustomerProgress)
    _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
  End Sub
#End Region

#Region " Collection Properties & Methods "
  Public Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCertificationCustomerProgress Implements IUserDefinedCertificationCustomerProgresses.Item
    Get
      ' An out-of-range index returns Nothing instead of throwing. For example, with 3 items,
      ' indexes 3 and -1 both give Nothing, while 0 to 2 return the cast item.
      If (nIndex >= 0) And (nIndex < Me.Items.Count) Then
        Return CType(MyBase.Item(nIndex), IUserDefinedCertificationCustomerProgress)
      End If
      Return Nothing
    End Get
  End Property
  Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String,ByVal SubcustomerId As Integer,ByVal CertificationCode As String,ByVal RequirementId As Integer) Implements IUserDefinedCertificationCustomerProgresses.Fill
    ' The filter is reset first so that conditions from an earlier Fill do not combine with these.
    ' The keys are schema property names, not column names, and the integers go in as text, so a
    ' SubcustomerId of 0 is added as "0". The parameterless Fill at the end loads with the filter
    ' just built.
    Filter.Reset()
    Filter.Add("MasterCustomerId",MasterCustomerId)
    Filter.Add("SubcustomerId",CStr(SubcustomerId))
    Filter.Add("CertificationCode",CertificationCode)
    Filter.Add("RequirementId",CStr(RequirementId))
    Fill()
  End Sub
  Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCertificationCustomerProgress) As Integer Implements IUserDefinedCertificationCustomerProgresses.Add
    ' The new item's index is taken as Count - 1, the last position, and AddNew relies on this to
    ' read the item back. Adding to an empty collection makes Count 1 and returns 0.
    MyBase.Add(Item)
    Return Count - 1
  End Function
  Public Overridable Overloads Function AddNew() As IUserDefinedCertificationCustomerProgress Implements IUserDefinedCertificationCustomerProgresses.AddNew
    ' CreateNew only builds an item. This line adds it and then reads it back through the
    ' bounds-checked Item, so the caller gets the item as held at the returned index.
    Return Item(Me.Add(Me.CreateNew()))
  End Function
  Public Overloads Function CreateNew() As IUserDefinedCertificationCustomerProgress Implements IUserDefinedCertificationCustomerProgresses.CreateNew
    ' CType throws an InvalidCastException if the base returns an object that does not implement
    ' the item interface. Only AddedOn is stamped here, and AddedBy, though marked required in the
    ' schema, is left for the caller to set.
    Dim oItem As IUserDefinedCertificationCustomerProgress = CType(MyBase.BaseCreateNew(), IUserDefinedCertificationCustomerProgress)
    oItem.AddedOn = Date.Now
    Return oItem
  End Function
  Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCertificationCustomerProgress) Implements IUserDefinedCertificationCustomerProgresses.Remove
    ' Forwards to the base Remove with no checks of its own.
    MyBase.Remove(Item)
  End Sub
#End Region

#Region " Collection Schema Implementation "
  Protected Overrides Sub InitializeSchema()
    Dim oSchema As ISchema
    Dim oMasterCustomerIdProperty As StringValuePropertyInfo
    Dim oSubcustomerIdProperty As IntegerValuePropertyInfo
    Dim oCertificationCodeProperty As StringValuePropertyInfo
    Dim oRequirementIdProperty As IntegerValuePropertyInfo
    Dim oRqrdCourseCountProperty As IntegerValuePropertyInfo
    Dim oBeginDateProperty As DateValuePropertyInfo
    Dim oEndDateProperty As DateValuePropertyInfo
    Dim oCourseCountProperty As IntegerValuePropertyInfo
    Dim oRqmtCompleteProperty As BooleanValuePropertyInfo
    Dim oRemainingCourseCountProperty As IntegerValuePropertyInfo
    Dim oAddedByProperty As StringValuePropertyInfo
    Dim oAddedOnProperty As DateValuePropertyInfo
    Dim oChangedByProperty As StringValuePropertyInfo
    Dim oChangedOnProperty As DateValuePropertyInfo
    Dim oConcurrencyIdProperty As LongValuePropertyInfo

    ' The schema name comes from _ListInterface, so InitializeClass must already have set it, or
    ' FullName would be read from Nothing.
    oSchema = New Schema()
    oSchema.Name = _ListInterface.FullName
    oSchema.ItemCaption = "Certificate Customer Progress"
    ' Together with DatabaseObjectType, this maps the collection straight onto a table rather than
    ' another kind of database object.
    oSchema.TableName = "USR_CRT_CUSTOMER_PROGRESS"
    oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

#Region " Property Definitions "

#Region " Master Customer Id Property "
    oMasterCustomerIdProperty = New StringValuePropertyInfo()
    With oMasterCustomerIdProperty
      .Name = "MasterCustomerId"
      .ColumnName = "MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Master Customer Id"
      .Description = "Master Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' KeyPositions 1 to 4 make MasterCustomerId, SubcustomerId, CertificationCode and
      ' RequirementId a composite key in that order. These are the same four fields the typed Fill
      ' filters on, and KeyPosition 0 marks a column as non-key.
      .KeyPosition = 1
      .AccessModifier = AccessModifiers.Public
      ' MaxLength 12 applies with Unicode False, as it does on every column here.
      .MaxLength = 12
    End With
    CType(oSchema, IPropertyInfoList).Add(oMasterCustomerIdProperty)
#End Region

#Region " Subcustomer Id Property "
    oSubcustomerIdProperty = New IntegerValuePropertyInfo()
    With oSubcustomerIdProperty
      .Name = "SubcustomerId"
      .ColumnName = "SUB_CUSTOMER_ID"
      .Type = GetType(Integer)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Sub Customer Id"
      .Description= "Sub Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 2
      .AccessModifier = AccessModifiers.Public
      ' The range is 0 to 999, with a default of 0, so a negative subcustomer id is outside the
      ' declared bounds.
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999
    End With
    CType(oSchema, IPropertyInfoList).Add(oSubcustomerIdProperty)
#End Region

#Region " Certification Code Property "
    oCertificationCodeProperty = New StringValuePropertyInfo()
    With oCertificationCodeProperty
      .Name = "CertificationCode"
      .ColumnName = "CERTIFICATION_CODE"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Certification Code"
      .Description = "Certification Code"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 3
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 24
    End With
    CType(oSchema, IPropertyInfoList).Add(oCertificationCodeProperty)
#End Region

#Region " Requirement Id Property "
    oRequirementIdProperty = New IntegerValuePropertyInfo()
    With oRequirementIdProperty
      .Name = "RequirementId"
      .ColumnName = "REQUIREMENT_ID"
      .Type = GetType(Integer)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption= "Requirement Id"
      .Description = "Requirement Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 4
      .AccessModifier = AccessModifiers.Public
      ' The ±999999999 bound is nine digits, which fits well inside the Integer range of
      ' ±2147483647. The other integer columns here use the same bounds.
      .MinValue = -999999999
      .MaxValue = 999999999
    End With
    CType(oSchema, IPropertyInfoList).Add(oRequirementIdProperty)
#End Region

#Region " Rqrd Course Count Property "
    oRqrdCourseCountProperty = New IntegerValuePropertyInfo()
    With oRqrdCourseCountProperty
      .Name = "RqrdCourseCount"
      .ColumnName = "RQRD_COURSE_COUNT"
      .Type = GetType(Integer)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption= "Rqrd Course Count"
      .Description = "Rqrd Course Count"
      .IsValueType = True
      ' The progress figures, dates and completion flag are all optional, unlike the four key
      ' columns.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MinValue = -999999999
      .MaxValue = 999999999
    End With
    CType(oSchema, IPropertyInfoList).Add(oRqrdCourseCountProperty)
#End Region

#Region " Begin Date Property "
    oBeginDateProperty = New DateValuePropertyInfo()
    With oBeginDateProperty
      .Name = "BeginDate"
      .ColumnName = "BEGIN_DATE"
      .Type = GetType(Date)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption= "Begin Date"
      .Description = "Begin Date"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
    End With
    CType(oSchema, IPropertyInfoList).Add(oBeginDateProperty)
#End Region

#Region " End Date Property "
    oEndDateProperty = New DateValuePropertyInfo()
    With oEndDateProperty
      .Name = "EndDate"
      .ColumnName = "END_DATE"
      .Type = GetType(Date)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption= "End Date"
      .Description = "End Date"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
    End With
    CType(oSchema, IPropertyInfoList).Add(oEndDateProperty)
#End Region

#Region " Course Count Property "
    oCourseCountProperty = New IntegerValuePropertyInfo()
    With oCourseCountProperty
      .Name = "CourseCount"
      .ColumnName = "COURSE_COUNT"
      .Type = GetType(Integer)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption= "Course Count"
      .Description = "Course Count"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MinValue = -999999999
      .MaxValue = 999999999
    End With
    CType(oSchema, IPropertyInfoList).Add(oCourseCountProperty)
#End Region

#Region " Rqmt Complete Property "
    oRqmtCompleteProperty = New BooleanValuePropertyInfo()
    With oRqmtCompleteProperty
      .Name = "RqmtComplete"
      .ColumnName = "RQMT_COMPLETE"
      .Type = GetType(Boolean)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption= "Rqmt Complete"
      .Description = "Rqmt Complete"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      ' An unset completion flag defaults to False.
      .DefaultValue = False
    End With
    CType(oSchema, IPropertyInfoList).Add(oRqmtCompleteProperty)
#End Region

#Region " Remaining Course Count Property "
    oRemainingCourseCountProperty = New IntegerValuePropertyInfo()
    With oRemainingCourseCountProperty
      .Name = "RemainingCourseCount"
      .ColumnName = "REMAINING_COURSE_COUNT"
      .Type = GetType(Integer)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption= "Remaining Course Count"
      .Description = "Remaining Course Count"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MinValue = -999999999
      .MaxValue = 999999999
    End With
    CType(oSchema, IPropertyInfoList).Add(oRemainingCourseCountProperty)
#End Region


#Region " Added By Property "
    oAddedByProperty = New StringValuePropertyInfo()
    With oAddedByProperty
      .Name = "AddedBy"
      ' The audit properties use short column names, ADDOPER, ADDDATE, MODOPER and MODDATE, which
      ' differ from their property names. Code and the filter use Name, while ColumnName is the
      ' table column.
      .ColumnName = "ADDOPER"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Added By"
      .Description = "Added By"
      .IsValueType = True
      ' This is required, yet CreateNew never fills it, so a new item needs AddedBy set before it
      ' meets this rule.
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 20
    End With
    CType(oSchema, IPropertyInfoList).Add(oAddedByProperty)
#End Region

#Region " Added On Property "
    oAddedOnProperty = New DateValuePropertyInfo()
    With oAddedOnProperty
      .Name = "AddedOn"
      .ColumnName = "ADDDATE"
      .Type = GetType(Date)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Added On"
      .Description = "Added On"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the time
      ' each item is created.
      .DefaultValue = Date.Now
    End With
    CType(oSchema, IPropertyInfoList).Add(oAddedOnProperty)
#End Region

#Region " Changed By Property "
    oChangedByProperty = New StringValuePropertyInfo()
    With oChangedByProperty
      .Name = "ChangedBy"
      .ColumnName = "MODOPER"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Modified By"
      .Description = "Modified By"
      .IsValueType = True
      ' The change fields are optional, since an item that has never been modified has no values
      ' for them.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 20
    End With
    CType(oSchema, IPropertyInfoList).Add(oChangedByProperty)
#End Region

#Region " Changed On Property "
    oChangedOnProperty = New DateValuePropertyInfo()
    With oChangedOnProperty
      .Name = "ChangedOn"
      .ColumnName = "MODDATE"
      .Type = GetType(Date)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Modified On"
      .Description = "Modified On"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
    End With
    CType(oSchema, IPropertyInfoList).Add(oChangedOnProperty)
#End Region

#Region " Concurrency Id Property "
    oConcurrencyIdProperty = New LongValuePropertyInfo()
    With oConcurrencyIdProperty
      .Name = "ConcurrencyId"
      .ColumnName = "CONCURRENCY_ID"
      ' This is Long because the maximum of 999999999999 (twelve digits) exceeds the Integer limit
      ' of 2147483647. The default of 0 sits at the bottom of the range.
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
    CType(oSchema, IPropertyInfoList).Add(oConcurrencyIdProperty)
#End Region

#End Region


    ' The schema is registered only after every property has been added to it.
    Me.Schemas.Add(oSchema)

  End Sub
#End Region

#Region " PropertyDescriptors "
  ''' <summary>
  ''' Shared, so it runs without a collection instance. It resolves the item type, looks for a
  ''' public static PropertyDescriptors on it, including one inherited through FlattenHierarchy, and
  ''' calls that. If no such method exists, it falls back to TypeDescriptor.GetProperties on the
  ''' item type.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

    Dim oClassType As System.Type
    Dim oMI As System.Reflection.MethodInfo

    oClassType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedCertificationCustomerProgress))
    oMI = oClassType.GetMethod( _
        "PropertyDescriptors", _
        System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
    If oMI Is Nothing Then
      Return System.ComponentModel.TypeDescriptor.GetProperties(oClassType)
    Else
      ' Both arguments are Nothing: there is no target because the method is static, and no
      ' argument array because it takes no parameters. The CType cast throws if the method returns
      ' anything other than a PropertyDescriptorCollection.
      Return CType(oMI.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
    End If

  End Function
#End Region

End Class
End Namespace
