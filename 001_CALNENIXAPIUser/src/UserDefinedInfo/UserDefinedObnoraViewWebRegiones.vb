' Wraps the USR_OBNORA_VW_WEB_Regions database object as a typed, serializable collection of
' IUserDefinedObnoraViewWebRegions items. InitializeClass maps the list and item interfaces to
' concrete types through [Global].App, and InitializeSchema describes the six columns that each
' item reads by name. Callers narrow the rows with Fill(Customerid, Regioncode), which replaces
' the filter and then runs the base Fill. AddNew chains CreateNew, Add and the indexer to create,
' append and return a typed item.
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations


Namespace UserDefinedInfo
<Serializable()>
Public Class UserDefinedObnoraViewWebRegiones
    Inherits BusinessObjectCollection
    Implements IUserDefinedObnoraViewWebRegiones

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
       MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
	    MyBase.New(info, context)
        End Sub

   
    Protected Overrides _
     Sub InitializeClass()
      	' The default name is applied only when none was passed in, so a name given through the
      	' (Name, ParentObject) constructor is kept.
      	If Name.Length = 0 Then Name = "UserDefinedObnoraViewWebRegiones"
      	CALNENIXNamespace = 33
      ' The interface fields must be set before their GetAPITypeForInterface lookups, and
      ' InitializeSchema reads _ListInterface.FullName as the schema name.
      _ListInterface = GetType(IUserDefinedObnoraViewWebRegiones)
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedObnoraViewWebRegions)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    Public Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewWebRegions Implements IUserDefinedObnoraViewWebRegiones.Item
      Get
        ' Out-of-range indexes return Nothing instead of throwing: with 3 items, index 3 or -1
        ' yields Nothing.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewWebRegions)
        Else
          Return Nothing
        End If
      End Get
    End Property

    Public Overridable Overloads Sub Fill(ByVal Customerid As String, ByVal Regioncode As String) Implements IUserDefinedObnoraViewWebRegiones.Fill
      ' The filter is reset first so criteria from an earlier Fill call are not combined with the
      ' new pair; the filter names match the schema property names Customerid and Regioncode.
      Filter.Reset()
      Filter.Add("Customerid", Customerid)
      Filter.Add("Regioncode", Regioncode)
		  ' Calls the parameterless Fill overload, which loads rows using the filter just built.
		  Fill()
    End Sub

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewWebRegions) As Integer Implements IUserDefinedObnoraViewWebRegiones.Add
      MyBase.Add(CType(Item, IBusinessObject))
      ' Returns the position of the added item, computed as Count - 1 after the add, so adding to
      ' a collection of 2 returns 2; AddNew passes this value back into the indexer.
      Return Me.Count - 1
    End Function

		Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewWebRegions Implements IUserDefinedObnoraViewWebRegiones.AddNew
      ' Evaluates inside out: CreateNew builds an item, Add appends it and returns its index, and
      ' Item reads it back as the typed interface.
      Return Me.Item(Me.Add(Me.CreateNew))
    End Function

    ''' <summary>
    ''' Shadows the base CreateNew so callers get the item interface type instead of the base object
    ''' type.
    ''' </summary>
    Public Shadows Function CreateNew() As IUserDefinedObnoraViewWebRegions Implements IUserDefinedObnoraViewWebRegiones.CreateNew
      Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewWebRegions)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewWebRegions) Implements IUserDefinedObnoraViewWebRegiones.Remove
      MyBase.Remove(CType(Item, IBusinessObject))
    End Sub


    ''' <summary>
    ''' Builds one schema with six column descriptions in a fixed order and registers it in Schemas;
    ''' each Name here is the key the item class passes to Getter.
    ''' </summary>
    Protected Overrides _
      Sub InitializeSchema()

      Dim Schema As ISchema
      Schema = New Schema
      Schema.Name = _ListInterface.FullName
      Schema.ItemCaption = "USR_OBNORA_VW_WEB_Regions"
		  	Schema.TableName = "USR_OBNORA_VW_WEB_Regions"
			
      Schema.DatabaseObjectType = CType(1, DatabaseObjectTypeEnum)
	
      Dim pi As StringValuePropertyInfo
      pi = New StringValuePropertyInfo()
      With pi
          .Name = "Customerid"
          .ColumnName = "CUSTOMERID"
          .Type = GetType (String)
          .PropertyType = CType(0, PropertyTypeEnum)
          .Caption = "Customerid"
          .Description = "Customerid"
          .IsValueType = true
        .IsRequired = true
		      .Unicode = false
        ' Customerid and Regioncode carry nonzero key positions (1 and 3), while every other
        ' column uses 0.
        .KeyPosition = 1  
		    .AccessModifier = CType(1, AccessModifiers)
				 	.maxlength = 12
        End With
        Schema.Add(pi)

        pi = New StringValuePropertyInfo()
        With pi
          .Name = "Name"
          .ColumnName = "NAME"
          .Type = GetType (String)
          .PropertyType = CType(0, PropertyTypeEnum)
          .Caption = "Name"
          .Description = "Name"
          .IsValueType = true
        .IsRequired = true
		      .Unicode = false
        .KeyPosition = 0  
		    .AccessModifier = CType(1, AccessModifiers)
				 	' Name allows up to 8000 characters, far more than Customerid (12), Regioncode
				 	' (24) or Regiontext (50).
				 	.maxlength = 8000
        End With
        Schema.Add(pi)

        pi = New StringValuePropertyInfo()
        With pi
          .Name = "Regioncode"
          .ColumnName = "REGIONCODE"
          .Type = GetType (String)
          .PropertyType = CType(0, PropertyTypeEnum)
          .Caption = "Regioncode"
          .Description = "Regioncode"
          .IsValueType = true
        .IsRequired = true
		      .Unicode = false
        .KeyPosition = 3  
		    .AccessModifier = CType(1, AccessModifiers)
				 	.maxlength = 24
        End With
        Schema.Add(pi)

        pi = New StringValuePropertyInfo()
        With pi
          .Name = "Regiontext"
          .ColumnName = "REGIONTEXT"
          .Type = GetType (String)
          .PropertyType = CType(0, PropertyTypeEnum)
          .Caption = "Regiontext"
          .Description = "Regiontext"
          .IsValueType = true
        .IsRequired = true
		      .Unicode = false
        .KeyPosition = 0  
		    .AccessModifier = CType(1, AccessModifiers)
				 	.maxlength = 50
        End With
        Schema.Add(pi)

        Dim di As DateValuePropertyInfo
        di = New DateValuePropertyInfo()
        With di
          .Name = "Startdate"
          .ColumnName = "STARTDATE"
          .Type = GetType (DateTime)
          .PropertyType = CType(0, PropertyTypeEnum)
          .Caption = "Startdate"
          .Description = "Startdate"
          .IsValueType = true
        ' Both date columns are not required, and no maxlength is set for either of them, unlike
        ' the string columns.
        .IsRequired = false
		      .Unicode = false
        .KeyPosition = 0  
		    .AccessModifier = CType(1, AccessModifiers)
        End With
        Schema.Add(di)

        di = New DateValuePropertyInfo()
        With di
          .Name = "Enddate"
          .ColumnName = "ENDDATE"
          .Type = GetType (DateTime)
          .PropertyType = CType(0, PropertyTypeEnum)
          .Caption = "Enddate"
          .Description = "Enddate"
          .IsValueType = true
        .IsRequired = false
		      .Unicode = false
        .KeyPosition = 0  
		    .AccessModifier = CType(1, AccessModifiers)
        End With
        Schema.Add(di)

      Schemas.Add(Schema)
    End Sub

  	''' <summary>
  	''' Resolves the concrete item type and, when it has a public static PropertyDescriptors method
  	''' (own or inherited, given FlattenHierarchy), returns its result. Otherwise it falls back to
  	''' the TypeDescriptor properties of that type.
  	''' </summary>
  	Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim _Type As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewWebRegions))
      Dim mi As System.Reflection.MethodInfo
      mi = _Type.GetMethod("PropertyDescriptors", _
                System.Reflection.BindingFlags.Static Or _
                System.Reflection.BindingFlags.Public Or _
                System.Reflection.BindingFlags.FlattenHierarchy)
      If mi Is Nothing Then
        Return System.ComponentModel.TypeDescriptor.GetProperties(_Type)
      Else
        ' The method is static, so it is invoked with no target instance and no arguments.
        Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If
    End Function

End Class
End Namespace
