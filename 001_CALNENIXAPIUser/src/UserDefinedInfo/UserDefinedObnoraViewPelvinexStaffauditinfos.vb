Option Strict Off
Option Explicit On 
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    ''' <summary>collection of  UserDefinedObnora view pelvinex staffauditinfo</summary>
    ''' <remarks></remarks>
    <Serializable()>
              Public Class UserDefinedObnoraViewPelvinexStaffauditinfos
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedObnoraViewPelvinexStaffauditinfos
        ''' <summary>
        ''' Holds and loads staff audit info records read from a database view, as a typed wrapper
        ''' over the core BusinessObjectCollection. InitializeClass sets the collection's name and
        ''' namespace and resolves the concrete list and item types from their interfaces through
        ''' Global.App. InitializeSchema then describes the view, its key columns and every column's
        ''' type and limits. It reads _ListInterface, so it depends on InitializeClass having set
        ''' that field. Fill builds a three-key filter and runs the base query. Item, Add, AddNew,
        ''' CreateNew and Remove wrap base members with casts to the item interface, and the shared
        ''' PropertyDescriptors resolves data-binding descriptors for the concrete item type.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Both organisation values go straight to the base constructor. This class keeps no copy
        ''' of them and does not read them again.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        ''' <summary>
        ''' The name given here is the one InitializeClass later keeps, because it only fills in a
        ''' default when the name is empty.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        ''' <summary>
        ''' Required by the Serializable attribute. Deserialization rebuilds the collection through
        ''' the base class.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        Protected Overrides Sub InitializeClass()
            ' A name already given through the Name/ParentObject constructor is kept. Only an
            ' empty name gets the default.
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedObnoraViewPelvinexStaffauditinfos"
            ' Marks the collection as belonging to the USER value of the namespace enumeration.
            CALNENIXNamespace = Global.CALNENIX.Enumerations.NamespaceEnum.USER
            ' This interface serves twice: as the key for resolving _ListType below, and as the
            ' source of the schema name in InitializeSchema.
            _ListInterface = GetType(IUserDefinedObnoraViewPelvinexStaffauditinfos)
            ' The concrete list and item types are looked up from their interfaces at run time.
            ' Which classes are built therefore depends on the mapping Global.App holds for these
            ' interfaces.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            ' The item interface is the type that Item, Add, Remove and CreateNew cast to and
            ' accept.
            _ItemInterface = GetType(IUserDefinedObnoraViewPelvinexStaffauditinfo)
            ' PropertyDescriptors makes this same interface lookup on its own. Both therefore see
            ' the same concrete item type for as long as the mapping held by Global.App is
            ' unchanged.
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

        ''' <summary>
        ''' Default property, so a collection value can be indexed directly, as list(2). With three
        ''' items held, indexes 0 to 2 return items and 3 or -1 return Nothing.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexStaffauditinfo Implements IUserDefinedObnoraViewPelvinexStaffauditinfos.Item
            Get
                ' An index below zero, or at or past Count, returns Nothing instead of throwing,
                ' so callers must check the result. Both comparisons are always evaluated because
                ' And does not short-circuit.
                If (nIndex >= 0 And nIndex < Me.Items.Count) Then
                    ' CType throws an InvalidCastException if the stored object does not implement
                    ' the item interface. Items added through Add or CreateNew already do.
                    Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewPelvinexStaffauditinfo)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Loads the rows that match all three key values. The filter is reset first, so criteria
        ''' left from an earlier Fill cannot narrow this query. AuditId and PlanId are passed as
        ''' text. A zero is sent as "0" and filters on zero instead of being left out.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal AuditStaffId As String, ByVal AuditId As Long, ByVal PlanId As Long) Implements IUserDefinedObnoraViewPelvinexStaffauditinfos.Fill
            ' Clearing the filter first matters because the collection object can be filled again
            ' with different keys.
            Filter.Reset()
            ' Each filter key is the property Name from the schema, such as AuditStaffId, and not
            ' the database ColumnName, such as AUDIT_STAFF_ID.
            Filter.Add("AuditStaffId", AuditStaffId)
            ' CStr turns the Long into plain digits, so an AuditId of 42 is sent as "42".
            Filter.Add("AuditId", CStr(AuditId))
            Filter.Add("PlanId", CStr(PlanId))
            ' The call has no arguments, so it resolves to the base Fill and not this
            ' three-argument overload. The base Fill then runs the query using the filter built
            ' above.
            Fill()
        End Sub

        ''' <summary>
        ''' Callers get back the new item's position. AddNew depends on that position being correct
        ''' to return the item it created.
        ''' </summary>
        Public Overridable Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexStaffauditinfo) As Integer Implements IUserDefinedObnoraViewPelvinexStaffauditinfos.Add

            ' The item goes into the base collection's storage. The index returned below is
            ' derived from Count afterwards, not from this call.
            MyBase.Add(Item)
            ' The returned index assumes MyBase.Add appends at the end. With three items already
            ' held, Count becomes 4 and 3 is returned. AddNew relies on this to read back the item
            ' it just created.
            Return Count - 1
        End Function
        ''' <summary>
        ''' Add and Item can both be overridden. A subclass that changes where Add places an item,
        ''' or what index it returns, also changes which item AddNew returns.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedObnoraViewPelvinexStaffauditinfo Implements IUserDefinedObnoraViewPelvinexStaffauditinfos.AddNew
            ' CreateNew builds an item of the resolved item type and Add appends it. The returned
            ' index then reads the same item back through Item, which returns Nothing if the index
            ' were out of range.
            Return Item(Add(CreateNew))
        End Function
        ''' <summary>
        ''' BaseCreateNew supplies the object, and CType narrows it to the item interface. The cast
        ''' throws if the built object does not implement that interface.
        ''' </summary>
        Public Function CreateNew() As IUserDefinedObnoraViewPelvinexStaffauditinfo Implements IUserDefinedObnoraViewPelvinexStaffauditinfos.CreateNew
            Return CType(BaseCreateNew(), IUserDefinedObnoraViewPelvinexStaffauditinfo)
        End Function
        ''' <summary>
        ''' This is a typed pass-through to the base Remove. Positions read through Item after a
        ''' removal follow whatever order the base storage keeps.
        ''' </summary>
        Public Overridable Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexStaffauditinfo) Implements IUserDefinedObnoraViewPelvinexStaffauditinfos.Remove
            MyBase.Remove(Item)
        End Sub

        ''' <summary>
        ''' KeyPosition marks the key columns: AuditStaffId, AuditId and PlanId. These are the same
        ''' three fields Fill filters on. Every other column has KeyPosition 0.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            ' A fresh Schema is built on every call. The columns added below belong to this
            ' instance alone until it is registered at the end.
            Dim Schema As ISchema = New CALNENIX.API.Core.Schema
            ' Reads _ListInterface, which InitializeClass assigns. If it were still Nothing here,
            ' FullName would throw.
            Schema.Name = _ListInterface.FullName
            ' The caption and the table name both use the view's name, so the item caption shown
            ' for rows matches the database object name.
            Schema.ItemCaption = "USR_OBNORA_VW_PELVINEX_StaffAuditInfo"
            Schema.TableName = "USR_OBNORA_VW_PELVINEX_StaffAuditInfo"
            ' Flags the source as a view rather than a table, which is why the name ends in VW.
            Schema.DatabaseObjectType = Global.CALNENIX.API.Core.DatabaseObjectTypeEnum.View


            ' This one variable is reused for the first two string columns. From AuditId onward,
            ' each column gets its own variable.
            Dim oPropertyInfo As StringValuePropertyInfo
            oPropertyInfo = New StringValuePropertyInfo
            With oPropertyInfo
                .Name = "AuditStaffId"
                ' ColumnName ties the property to the view's column. The property Name above is
                ' what Fill's filter keys and callers use.
                .ColumnName = "AUDIT_STAFF_ID"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Audit Staff Id"
                .Description = "Audit Staff Id"
                ' Every column in this schema sets IsValueType to True, the string columns
                ' included.
                .IsValueType = True
                .IsRequired = True
                ' Every column in this schema sets Unicode to False, so string lengths here are
                ' counts of non-Unicode characters as far as this schema describes them.
                .Unicode = False
                ' The key positions used in this schema are 1 for AuditStaffId, 3 for AuditId and
                ' 4 for PlanId. No column takes position 2.
                .KeyPosition = 1
                ' Every column uses the Assembly access modifier.
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                ' At most 20 characters. Fill passes its AuditStaffId argument to the filter
                ' unchanged, without trimming or a length check.
                .MaxLength = 20
            End With
            Schema.Add(oPropertyInfo)

            oPropertyInfo = New StringValuePropertyInfo
            With oPropertyInfo
                .Name = "AuditStaffName"
                .ColumnName = "AUDIT_STAFF_NAME"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Audit Staff Name"
                .Description = "Audit Staff Name"
                .IsValueType = True
                ' The staff name is optional, while the staff id above is required.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                ' 8000 is the length limit used for several free-text columns, including names,
                ' the contact address, compliance officer and plan year.
                .MaxLength = 8000
            End With
            Schema.Add(oPropertyInfo)

            ' The two numeric id columns use LongValuePropertyInfo, which is where DefaultValue,
            ' MinValue and MaxValue are set, and their Type is Int64.
            Dim oAuditIdPropertyInfo As  LongValuePropertyInfo
            oAuditIdPropertyInfo = New LongValuePropertyInfo
            With oAuditIdPropertyInfo
                .Name = "AuditId"
                .ColumnName = "AUDIT_ID"
                .Type = GetType(System.Int64)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Audit Id"
                .Description = "Audit Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Third key position, after AuditStaffId at 1.
                .KeyPosition = 3
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                .DefaultValue = 0
                .MinValue = 0
                ' Twelve nines, 999,999,999,999, fits well inside Int64. MinValue 0 rules out
                ' negative ids, and 0 is also the default.
                .MaxValue = 999999999999
            End With
            Schema.Add(oAuditIdPropertyInfo)

            Dim oPlanIdPropertyInfo As  LongValuePropertyInfo
            oPlanIdPropertyInfo = New LongValuePropertyInfo
            With oPlanIdPropertyInfo
                .Name = "PlanId"
                .ColumnName = "PLAN_ID"
                .Type = GetType(System.Int64)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Plan Id"
                .Description = "Plan Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Fourth and last key position. A row is identified by AuditStaffId, AuditId and
                ' PlanId together.
                .KeyPosition = 4
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                .DefaultValue = 0
                .MinValue = 0
                ' Same range as AuditId, from 0 to twelve nines.
                .MaxValue = 999999999999
            End With
            Schema.Add(oPlanIdPropertyInfo)

            Dim oPlanDescriptionPropertyInfo As StringValuePropertyInfo
            oPlanDescriptionPropertyInfo = New StringValuePropertyInfo
            With oPlanDescriptionPropertyInfo
                .Name = "PlanDescription"
                .ColumnName = "PLAN_DESCRIPTION"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Plan Description"
                .Description = "Plan Description"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                ' Limited to 50 characters, far shorter than the 8000 allowed for the plan year
                ' column below.
                .MaxLength = 50
            End With
            Schema.Add(oPlanDescriptionPropertyInfo)

            Dim oPlanMonthPropertyInfo As StringValuePropertyInfo
            oPlanMonthPropertyInfo = New StringValuePropertyInfo
            With oPlanMonthPropertyInfo
                .Name = "PlanMonth"
                .ColumnName = "PLAN_MONTH"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Plan Month"
                .Description = "Plan Month"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                ' The month is stored as text of up to 24 characters, not as a number or date.
                .MaxLength = 24
            End With
            Schema.Add(oPlanMonthPropertyInfo)

            Dim oPlanYearPropertyInfo As StringValuePropertyInfo
            oPlanYearPropertyInfo = New StringValuePropertyInfo
            With oPlanYearPropertyInfo
                .Name = "PlanYear"
                .ColumnName = "PLAN_YEAR"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Plan Year"
                .Description = "Plan Year"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                .MaxLength = 8000
            End With
            Schema.Add(oPlanYearPropertyInfo)

            Dim oCustomerMasterCustomerIdPropertyInfo As StringValuePropertyInfo
            oCustomerMasterCustomerIdPropertyInfo = New StringValuePropertyInfo
            With oCustomerMasterCustomerIdPropertyInfo
                .Name = "CustomerMasterCustomerId"
                .ColumnName = "CUSTOMER_MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Customer Master Customer Id"
                .Description = "Customer Master Customer Id"
                .IsValueType = True
                ' Required even though it is not part of the key. The same applies to
                ' CustomerName.
                .IsRequired = True
                .Unicode = False
                ' Required but not part of the key, so it has no part in Fill's filter.
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                ' Twelve characters, the same limit as ContactMasterCustomerId below.
                .MaxLength = 12
            End With
            Schema.Add(oCustomerMasterCustomerIdPropertyInfo)

            Dim oCustomerNamePropertyInfo As StringValuePropertyInfo
            oCustomerNamePropertyInfo = New StringValuePropertyInfo
            With oCustomerNamePropertyInfo
                .Name = "CustomerName"
                .ColumnName = "CUSTOMER_NAME"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Customer Name"
                .Description = "Customer Name"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                .MaxLength = 8000
            End With
            Schema.Add(oCustomerNamePropertyInfo)

            Dim oContactMasterCustomerIdPropertyInfo As StringValuePropertyInfo
            oContactMasterCustomerIdPropertyInfo = New StringValuePropertyInfo
            With oContactMasterCustomerIdPropertyInfo
                .Name = "ContactMasterCustomerId"
                .ColumnName = "CONTACT_MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Contact Master Customer Id"
                .Description = "Contact Master Customer Id"
                .IsValueType = True
                ' The contact id has the same 12-character limit as the customer id but, unlike
                ' it, is optional.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                .MaxLength = 12
            End With
            Schema.Add(oContactMasterCustomerIdPropertyInfo)

            Dim oContactNamePropertyInfo As StringValuePropertyInfo
            oContactNamePropertyInfo = New StringValuePropertyInfo
            With oContactNamePropertyInfo
                .Name = "ContactName"
                .ColumnName = "CONTACT_NAME"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Contact Name"
                .Description = "Contact Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                .MaxLength = 8000
            End With
            Schema.Add(oContactNamePropertyInfo)

            Dim oContactFormattedAddressPropertyInfo As StringValuePropertyInfo
            oContactFormattedAddressPropertyInfo = New StringValuePropertyInfo
            With oContactFormattedAddressPropertyInfo
                .Name = "ContactFormattedAddress"
                .ColumnName = "CONTACT_FORMATTED_ADDRESS"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Contact Formatted Address"
                .Description = "Contact Formatted Address"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                .MaxLength = 8000
            End With
            Schema.Add(oContactFormattedAddressPropertyInfo)

            Dim oPlanStaffNamePropertyInfo As StringValuePropertyInfo
            oPlanStaffNamePropertyInfo = New StringValuePropertyInfo
            With oPlanStaffNamePropertyInfo
                .Name = "PlanStaffName"
                .ColumnName = "PLAN_STAFF_NAME"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Plan Staff Name"
                .Description = "Plan Staff Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                ' Eighty characters, a narrower limit than the 8000 used for the other name
                ' columns.
                .MaxLength = 80
            End With
            Schema.Add(oPlanStaffNamePropertyInfo)

            ' TotalPrice is the only decimal column, and its Type is System.Decimal.
            Dim oTotalPricePropertyInfo As DecimalValuePropertyInfo
            oTotalPricePropertyInfo = New DecimalValuePropertyInfo
            With oTotalPricePropertyInfo
                .Name = "TotalPrice"
                .ColumnName = "TOTAL_PRICE"
                .Type = GetType(System.Decimal)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Total Price"
                .Description = "Total Price"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                ' The default of 0 lies inside the range set below, so a new item starts with a
                ' valid price.
                .DefaultValue = 0
                ' Eighteen nines either side, which Decimal holds exactly. Unlike the id columns,
                ' negative values are allowed.
                .MinValue = -999999999999999999D
                .MaxValue = 999999999999999999D
            End With
            Schema.Add(oTotalPricePropertyInfo)

            ' The two date columns use DateValuePropertyInfo and set no DefaultValue.
            Dim oDateReceivedPropertyInfo As DateValuePropertyInfo
            oDateReceivedPropertyInfo = New DateValuePropertyInfo
            With oDateReceivedPropertyInfo
                .Name = "DateReceived"
                .ColumnName = "DATE_RECEIVED"
                ' Date columns carry no MinValue or MaxValue, unlike the numeric columns.
                .Type = GetType(System.DateTime)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Date Received"
                .Description = "Date Received"
                .IsValueType = True
                ' Optional, like every column outside the key except CustomerMasterCustomerId and
                ' CustomerName.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
            End With
            Schema.Add(oDateReceivedPropertyInfo)

            Dim oLocationNamePropertyInfo As StringValuePropertyInfo
            oLocationNamePropertyInfo = New StringValuePropertyInfo
            With oLocationNamePropertyInfo
                .Name = "LocationName"
                .ColumnName = "LOCATION_NAME"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Location Name"
                .Description = "Location Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                ' Fifty characters, the same limit as PlanDescription.
                .MaxLength = 50
            End With
            Schema.Add(oLocationNamePropertyInfo)

            Dim oComplianceOfficerPropertyInfo As StringValuePropertyInfo
            oComplianceOfficerPropertyInfo = New StringValuePropertyInfo
            With oComplianceOfficerPropertyInfo
                .Name = "ComplianceOfficer"
                .ColumnName = "COMPLIANCE_OFFICER"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Compliance Officer"
                .Description = "Compliance Officer"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                .MaxLength = 8000
            End With
            Schema.Add(oComplianceOfficerPropertyInfo)

            Dim oResultPropertyInfo As StringValuePropertyInfo
            oResultPropertyInfo = New StringValuePropertyInfo
            With oResultPropertyInfo
                .Name = "Result"
                .ColumnName = "RESULT"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Result"
                .Description = "Result"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                ' The result is text of up to 24 characters. It has no list of allowed values
                ' here.
                .MaxLength = 24
            End With
            Schema.Add(oResultPropertyInfo)

            Dim oDateResultPropertyInfo As DateValuePropertyInfo
            oDateResultPropertyInfo = New DateValuePropertyInfo
            With oDateResultPropertyInfo
                .Name = "DateResult"
                .ColumnName = "DATE_RESULT"
                ' The second date column, set up the same way as DateReceived, with no range or
                ' default.
                .Type = GetType(System.DateTime)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Date Result"
                .Description = "Date Result"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
            End With
            Schema.Add(oDateResultPropertyInfo)

            Dim oAuditingAuthPropertyInfo As StringValuePropertyInfo
            oAuditingAuthPropertyInfo = New StringValuePropertyInfo
            With oAuditingAuthPropertyInfo
                .Name = "AuditingAuth"
                .ColumnName = "AUDITING_AUTH"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Auditing Auth"
                .Description = "Auditing Auth"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Assembly
                ' Twenty-four characters, the same limit as PlanMonth and Result.
                .MaxLength = 24
            End With
            Schema.Add(oAuditingAuthPropertyInfo)

            ' The schema is registered only after every column has been added to it.
            Schemas.Add(Schema)

        End Sub


        ''' <summary>
        ''' Shared, so it can be called without an instance, for example to set up data binding
        ''' before any rows are loaded.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            ' The same interface lookup that InitializeClass uses for _ItemType. The answer
            ' therefore follows whatever concrete type Global.App maps the item interface to.
            Dim oInstanceType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewPelvinexStaffauditinfo))
            ' FlattenHierarchy lets a public Shared PropertyDescriptors declared on a base class
            ' of the item type be found as well.
            Dim oMethod As System.Reflection.MethodInfo = oInstanceType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
            ' Nothing here means the concrete item type offers no public Shared method by that
            ' name.
            If oMethod Is Nothing Then
                ' When no such method exists, descriptors come from the standard TypeDescriptor
                ' lookup on the concrete item type.
                Return TypeDescriptor.GetProperties(oInstanceType)
            Else
                ' Invoked with no target and no arguments, so the method found must be Shared and
                ' take no parameters. Its result must be a PropertyDescriptorCollection, or
                ' DirectCast throws.
                Return DirectCast(oMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function
    End Class
End Namespace
