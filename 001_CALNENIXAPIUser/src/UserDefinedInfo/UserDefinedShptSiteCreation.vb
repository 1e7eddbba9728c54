Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
  
  ''' <summary>
  ''' One row of USR_SHPT_SITE_CREATION. Each property reads and writes through the string name it
  ''' passes, which must equal a Name in the collection's schema, so the two must be renamed
  ''' together.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedShptSiteCreation
    Inherits BusinessObject
    Implements IUserDefinedShptSiteCreation

#Region "Public Constructors"
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      ' Passing Nothing as the row creates an item that is not yet tied to a data row.
      MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      ' This binds the item to an existing data row from its container.
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub
#End Region

#Region "Serialization"
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal _
              context As System.Runtime.Serialization.StreamingContext)
      ' Deserialization hands info and context straight to the base class, since this class
      ' declares no fields of its own.
      MyBase.New(info, context)
    End Sub
#End Region

#Region "Business Methods"

#Region " MasterCustomerId Property "
    ''' <summary>
    ''' The Master Customer Id property.
    ''' </summary>
    ''' <value>This string value must be less than 12 characters.</value>
    ''' <returns>The current value of the Master Customer Id property.</returns>
    <System.ComponentModel.DescriptionAttribute("Master Customer Id"), _
    LDisplaySequence(0)> _
    Public Overridable Property MasterCustomerId() As String Implements IUserDefinedShptSiteCreation.MasterCustomerId
      Get
        ' If GetterLazy returns Nothing, the property returns Nothing rather than an empty string.
        Return CType(GetterLazy("MasterCustomerId"), String)
      End Get
      Set(ByVal Value As String)
        Dim oPropertyInfo As PropertyInfo

        'Check for changed value
        oPropertyInfo = SetterCheck("MasterCustomerId", Value)
        ' Setter runs only when SetterCheck returns property info marked StateChange. Otherwise
        ' the assignment is dropped without any error.
        If Not oPropertyInfo Is Nothing AndAlso oPropertyInfo.StateChange Then
          'Trace us
          #If DebugOn AndAlso TraceSetter Then
            System.Diagnostics.Trace.WriteLine(ClassName & ".Set_MasterCustomerId: value changed to " & _
               oPropertyInfo.AsText(Value))
          #End If
          'Call base setter
          Setter(oPropertyInfo, Value)
        End If
      End Set
    End Property
#End Region

#Region " SubcustomerId Property "
    ''' <summary>
    ''' The Sub Customer Id property.
    ''' </summary>
    ''' <value>This value must be a signed integer value between 0 and 999.</value>
    ''' <returns>The current value of the Sub Customer Id property.</returns>
    <System.ComponentModel.DescriptionAttribute("Sub Customer Id"), _
    LDisplaySequence(1)> _
    Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedShptSiteCreation.SubcustomerId
      Get
        ' CInt turns a Nothing value into 0, so an unset sub customer id reads as 0.
        Return CInt(GetterLazy("SubcustomerId"))
      End Get
      Set(ByVal Value As Integer)
        Dim oPropertyInfo As PropertyInfo

        'Check for changed value
        oPropertyInfo = SetterCheck("SubcustomerId", Value)
        If Not oPropertyInfo Is Nothing AndAlso oPropertyInfo.StateChange Then
          'Trace us
          #If DebugOn AndAlso TraceSetter Then
            System.Diagnostics.Trace.WriteLine(ClassName & ".Set_SubcustomerId: value changed to " & _
               oPropertyInfo.AsText(Value))
          #End If
          'Call base setter
          Setter(oPropertyInfo, Value)
        End If
      End Set
    End Property
#End Region

#Region " SiteCollection Property "
    ''' <summary>
    ''' The Site Collection property.
    ''' </summary>
    ''' <value>This string value must be less than 255 characters.</value>
    ''' <returns>The current value of the Site Collection property.</returns>
    <System.ComponentModel.DescriptionAttribute("Site Collection"), _
    LDisplaySequence(2)> _
    Public Overridable Property SiteCollection() As String Implements IUserDefinedShptSiteCreation.SiteCollection
      Get
        ' LDisplaySequence 0 to 4 fixes the display order of the five visible columns.
        Return CType(GetterLazy("SiteCollection"), String)
      End Get
      Set(ByVal Value As String)
        Dim oPropertyInfo As PropertyInfo

        'Check for changed value
        oPropertyInfo = SetterCheck("SiteCollection", Value)
        If Not oPropertyInfo Is Nothing AndAlso oPropertyInfo.StateChange Then
          'Trace us
          #If DebugOn AndAlso TraceSetter Then
            System.Diagnostics.Trace.WriteLine(ClassName & ".Set_SiteCollection: value changed to " & _
               oPropertyInfo.AsText(Value))
          #End If
          'Call base setter
          Setter(oPropertyInfo, Value)
        End If
      End Set
    End Property
#End Region

#Region " SiteUrl Property "
    ''' <summary>
    ''' The Site Url property.
    ''' </summary>
    ''' <value>This string value must be less than 24 characters.</value>
    ''' <returns>The current value of the Site Url property.</returns>
    <System.ComponentModel.DescriptionAttribute("Site Url"), _
    LDisplaySequence(3)> _
    Public Overridable Property SiteUrl() As String Implements IUserDefinedShptSiteCreation.SiteUrl
      Get
        Return CType(GetterLazy("SiteUrl"), String)
      End Get
      Set(ByVal Value As String)
        Dim oPropertyInfo As PropertyInfo

        'Check for changed value
        oPropertyInfo = SetterCheck("SiteUrl", Value)
        If Not oPropertyInfo Is Nothing AndAlso oPropertyInfo.StateChange Then
          'Trace us
          #If DebugOn AndAlso TraceSetter Then
            System.Diagnostics.Trace.WriteLine(ClassName & ".Set_SiteUrl: value changed to " & _
               oPropertyInfo.AsText(Value))
          #End If
          'Call base setter
          Setter(oPropertyInfo, Value)
        End If
      End Set
    End Property
#End Region

#Region " DateCompleted Property "
    ''' <summary>
    ''' The Date Completed property.
    ''' </summary>
    ''' <value>This is a <see cref="System.DateTime">DateTime</see> value.</value>
    ''' <returns>The current value of the Date Completed property.</returns>
    <System.ComponentModel.DescriptionAttribute("Date Completed"), _
    LDisplaySequence(4)> _
    Public Overridable Property DateCompleted() As System.DateTime Implements IUserDefinedShptSiteCreation.DateCompleted
      Get
        ' CType of Nothing to DateTime yields DateTime.MinValue rather than failing, so an unset
        ' completion date reads as that minimum value.
        Return CType(GetterLazy("DateCompleted"), System.DateTime)
      End Get
      Set(ByVal Value As System.DateTime)
        Dim oPropertyInfo As PropertyInfo

        'Check for changed value
        oPropertyInfo = SetterCheck("DateCompleted", Value)
        If Not oPropertyInfo Is Nothing AndAlso oPropertyInfo.StateChange Then
          'Trace us
          #If DebugOn AndAlso TraceSetter Then
            System.Diagnostics.Trace.WriteLine(ClassName & ".Set_DateCompleted: value changed to " & _
               oPropertyInfo.AsText(Value))
          #End If
          'Call base setter
          Setter(oPropertyInfo, Value)
        End If
      End Set
    End Property
#End Region

#Region " AddedBy Property "
    ''' <summary>
    ''' The Added By property.
    ''' </summary>
    ''' <value>This string value must be less than 20 characters.</value>
    ''' <returns>The current value of the Added By property.</returns>
    <System.ComponentModel.DescriptionAttribute("Added By"), _
     System.ComponentModel.ReadOnlyAttribute(True), _
     LDisplayHidden()> _
    Public Overridable Property AddedBy() As String Implements IUserDefinedShptSiteCreation.AddedBy
      Get
        ' The audit columns from here on are marked read-only and hidden, and they carry no
        ' display sequence.
        Return CType(GetterLazy("AddedBy"), String)
      End Get
      Set(ByVal Value As String)
        ' ReadOnlyAttribute only affects designers and property grids. Code can still assign
        ' through this public setter, subject to the same SetterCheck gate.
        Dim oPropertyInfo As PropertyInfo

        'Check for changed value
        oPropertyInfo = SetterCheck("AddedBy", Value)
        If Not oPropertyInfo Is Nothing AndAlso oPropertyInfo.StateChange Then
          'Trace us
          #If DebugOn AndAlso TraceSetter Then
            System.Diagnostics.Trace.WriteLine(ClassName & ".Set_AddedBy: value changed to " & _
               oPropertyInfo.AsText(Value))
          #End If
          'Call base setter
          Setter(oPropertyInfo, Value)
        End If
      End Set
    End Property
#End Region

#Region " AddedOn Property "
    ''' <summary>
    ''' The Added On property.
    ''' </summary>
    ''' <value>This is a <see cref="System.DateTime">DateTime</see> value.</value>
    ''' <returns>The current value of the Added On property.</returns>
    <System.ComponentModel.DescriptionAttribute("Added On"), _
     System.ComponentModel.ReadOnlyAttribute(True), _
     LDisplayHidden()> _
    Public Overridable Property AddedOn() As System.DateTime Implements IUserDefinedShptSiteCreation.AddedOn
      Get
        Return CType(GetterLazy("AddedOn"), System.DateTime)
      End Get
      Set(ByVal Value As System.DateTime)
        Dim oPropertyInfo As PropertyInfo

        'Check for changed value
        oPropertyInfo = SetterCheck("AddedOn", Value)
        If Not oPropertyInfo Is Nothing AndAlso oPropertyInfo.StateChange Then
          'Trace us
          #If DebugOn AndAlso TraceSetter Then
            System.Diagnostics.Trace.WriteLine(ClassName & ".Set_AddedOn: value changed to " & _
               oPropertyInfo.AsText(Value))
          #End If
          'Call base setter
          Setter(oPropertyInfo, Value)
        End If
      End Set
    End Property
#End Region

#Region " ChangedBy Property "
    ''' <summary>
    ''' The Modified By property.
    ''' </summary>
    ''' <value>This string value must be less than 20 characters.</value>
    ''' <returns>The current value of the Modified By property.</returns>
    <System.ComponentModel.DescriptionAttribute("Modified By"), _
     System.ComponentModel.ReadOnlyAttribute(True), _
     LDisplayHidden()> _
    Public Overridable Property ChangedBy() As String Implements IUserDefinedShptSiteCreation.ChangedBy
      Get
        Return CType(GetterLazy("ChangedBy"), String)
      End Get
      Set(ByVal Value As String)
        Dim oPropertyInfo As PropertyInfo

        'Check for changed value
        oPropertyInfo = SetterCheck("ChangedBy", Value)
        If Not oPropertyInfo Is Nothing AndAlso oPropertyInfo.StateChange Then
          'Trace us
          #If DebugOn AndAlso TraceSetter Then
            System.Diagnostics.Trace.WriteLine(ClassName & ".Set_ChangedBy: value changed to " & _
               oPropertyInfo.AsText(Value))
          #End If
          'Call base setter
          Setter(oPropertyInfo, Value)
        End If
      End Set
    End Property
#End Region

#Region " ChangedOn Property "
    ''' <summary>
    ''' The Modified On property.
    ''' </summary>
    ''' <value>This is a <see cref="System.DateTime">DateTime</see> value.</value>
    ''' <returns>The current value of the Modified On property.</returns>
    <System.ComponentModel.DescriptionAttribute("Modified On"), _
     System.ComponentModel.ReadOnlyAttribute(True), _
     LDisplayHidden()> _
    Public Overridable Property ChangedOn() As System.DateTime Implements IUserDefinedShptSiteCreation.ChangedOn
      Get
        Return CType(GetterLazy("ChangedOn"), System.DateTime)
      End Get
      Set(ByVal Value As System.DateTime)
        Dim oPropertyInfo As PropertyInfo

        'Check for changed value
        oPropertyInfo = SetterCheck("ChangedOn", Value)
        If Not oPropertyInfo Is Nothing AndAlso oPropertyInfo.StateChange Then
          'Trace us
          #If DebugOn AndAlso TraceSetter Then
            System.Diagnostics.Trace.WriteLine(ClassName & ".Set_ChangedOn: value changed to " & _
               oPropertyInfo.AsText(Value))
          #End If
          'Call base setter
          Setter(oPropertyInfo, Value)
        End If
      End Set
    End Property
#End Region

#Region " ConcurrencyId Property "
    ''' <summary>
    ''' The Concurrency Id property.
    ''' </summary>
    ''' <value>This value must be an (Int64) integer between 0 And 999999999999.</value>
    ''' <returns>The current value of the Concurrency Id property.</returns>
    <System.ComponentModel.DescriptionAttribute("Concurrency Id"), _
     System.ComponentModel.ReadOnlyAttribute(True), _
     LDisplayHidden()> _
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedShptSiteCreation.ConcurrencyId
      Get
        ' CType to Long turns a Nothing value into 0.
        Return CType(GetterLazy("ConcurrencyId"), Long)
      End Get
      Set(ByVal Value As Long)
        Dim oPropertyInfo As PropertyInfo

        'Check for changed value
        oPropertyInfo = SetterCheck("ConcurrencyId", Value)
        If Not oPropertyInfo Is Nothing AndAlso oPropertyInfo.StateChange Then
          'Trace us
          #If DebugOn AndAlso TraceSetter Then
            System.Diagnostics.Trace.WriteLine(ClassName & ".Set_ConcurrencyId: value changed to " & _
               oPropertyInfo.AsText(Value))
          #End If
          'Call base setter
          Setter(oPropertyInfo, Value)
        End If
      End Set
    End Property
#End Region

#End Region

  End Class

End Namespace
