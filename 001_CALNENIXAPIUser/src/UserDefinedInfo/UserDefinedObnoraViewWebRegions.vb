' Presents one row of the USR_OBNORA_VW_WEB_Regions object as read-only typed properties. Each
' property passes its own name to Getter and converts the result with CType, so these names must
' match the Name values set in the collection's InitializeSchema. Items are built by that
' collection through its container constructors or directly from a schema.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()>
Public Class UserDefinedObnoraViewWebRegions
    Inherits BusinessObject
    Implements IUserDefinedObnoraViewWebRegions

    Public Sub New()
      MyBase.New()
    End Sub
  
    Public Sub New(ByVal Container As IBusinessObjectCollection)
       ' Creates an item attached to its collection with no data row yet, as used when a new item
       ' is created rather than loaded.
       MyBase.New(Container, Nothing)
    End Sub

	Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
       MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

      
   Public Overridable ReadOnly Property Customerid() As String Implements IUserDefinedObnoraViewWebRegions.Customerid
      Get
        Return CType (Getter("Customerid") ,String)
      End Get
    End Property

   Public Overridable ReadOnly Property Name() As String Implements IUserDefinedObnoraViewWebRegions.Name
      Get
        Return CType (Getter("Name") ,String)
      End Get
    End Property

   Public Overridable ReadOnly Property Regioncode() As String Implements IUserDefinedObnoraViewWebRegions.Regioncode
      Get
        Return CType (Getter("Regioncode") ,String)
      End Get
    End Property

   Public Overridable ReadOnly Property Regiontext() As String Implements IUserDefinedObnoraViewWebRegions.Regiontext
      Get
        Return CType (Getter("Regiontext") ,String)
      End Get
    End Property

   Public Overridable ReadOnly Property Startdate() As DateTime Implements IUserDefinedObnoraViewWebRegions.Startdate
      Get
        ' The result is converted to DateTime even though Startdate is marked not required in the
        ' schema.
        Return CType (Getter("Startdate") ,DateTime)
      End Get
    End Property

   Public Overridable ReadOnly Property Enddate() As DateTime Implements IUserDefinedObnoraViewWebRegions.Enddate
      Get
        Return CType (Getter("Enddate") ,DateTime)
      End Get
    End Property

  End Class
End Namespace
