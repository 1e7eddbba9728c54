' Represents one row of the customer view. Every property is read-only and is read through the
' base Getter with a property name that matches the schema that the collection class defines.
' Instances are created empty, attached to a collection with or without a DataRow, built from a
' schema, or deserialized.
Option Explicit On

Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports System.ComponentModel


Namespace UserDefinedInfo

	<Serializable()> _
	Public Class UserDefinedObnoraViewPelvinexCustomeraaps
    Inherits BusinessObject
    Implements IUserDefinedObnoraViewPelvinexCustomeraaps

#Region " Constructors "

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Attaches the item to its collection with no DataRow, the same as passing Nothing to the
    ''' two-argument constructor.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, _
            ByVal Row As System.Data.DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    'Constructor that takes parameter of SerializationInfo and Context
    'This is a special constructor used during marshalling of the object
    'from one context to another
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
              ByVal context As System.Runtime.Serialization.StreamingContext)

      MyBase.New(info, context)

    End Sub


#End Region

    ''' <summary>
    ''' Each property's string key must match a schema property Name exactly, and the CType converts
    ''' the stored object to the declared type.
    ''' </summary>
    Public Overridable Shadows ReadOnly Property MasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexCustomeraaps.MasterCustomerId
      Get
        Return CType(Me.Getter("MasterCustomerId"), String)
      End Get
    End Property

    Public Overridable Shadows ReadOnly Property SubcustomerId() As Integer Implements IUserDefinedObnoraViewPelvinexCustomeraaps.SubcustomerId
      Get
        ' If Getter returns Nothing, CType to Integer gives 0, which is also the schema default
        ' for this column.
        Return CType(Me.Getter("SubcustomerId"), Integer)
      End Get
    End Property

    Public Overridable Shadows ReadOnly Property StatusDescription() As String Implements IUserDefinedObnoraViewPelvinexCustomeraaps.StatusDescription
      Get
        Return CType(Me.Getter("StatusDescription"), String)
      End Get
    End Property

    Public Overridable Shadows ReadOnly Property ActiveFlag() As String Implements IUserDefinedObnoraViewPelvinexCustomeraaps.ActiveFlag
      Get
        Return CType(Me.Getter("ActiveFlag"), String)
      End Get
    End Property

    Public Overridable Shadows ReadOnly Property DefaultSpecialistUserId() As String Implements IUserDefinedObnoraViewPelvinexCustomeraaps.DefaultSpecialistUserId
      Get
        Return CType(Me.Getter("DefaultSpecialistUserId"), String)
      End Get
    End Property

    Public Overridable Shadows ReadOnly Property DefaultSpecialistName() As String Implements IUserDefinedObnoraViewPelvinexCustomeraaps.DefaultSpecialistName
      Get
        Return CType(Me.Getter("DefaultSpecialistName"), String)
      End Get
    End Property

  End Class ' UserDefinedObnoraViewPelvinexCustomeraaps

End Namespace
