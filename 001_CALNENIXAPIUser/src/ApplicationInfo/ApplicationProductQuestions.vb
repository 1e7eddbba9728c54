' Wraps the product-question collection and its item type from CALNENIX.API.Base.ApplicationInfo
' in serializable subclasses that add nothing but constructors and one schema override. Every
' constructor passes its arguments to the matching base overload unchanged, so validation, row
' binding and container wiring all stay in the base classes. The collection's InitializeSchema
' lets the base build the schema first and then forces DatabaseObjectType to None; the item class
' keeps whatever schema the base or the caller supplies.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace ApplicationInfo
  ''' <summary>
  ''' SerializableAttribute is not inherited by derived classes, so it has to be repeated here for
  ''' this subclass to go through runtime serialization even if its base already carries it.
  ''' </summary>
  <Serializable()> _
  Public Class ApplicationProductQuestions
      Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationProductQuestions

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New()

          ' Declaring any constructor stops Visual Basic from generating the parameterless one, so
          ' this explicit overload keeps New() available to code that creates the collection
          ' without arguments.
          MyBase.New()

      End Sub

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

          ' No check on OrgId or OrgUnitId is made here; null or empty values reach the base as
          ' given.
          MyBase.New(OrgId, OrgUnitId)

      End Sub

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal Name As String, _
              ByVal ParentObject As IBusinessObject)

          MyBase.New(Name, ParentObject)

      End Sub

      '*************************************************************************************************
      ' Name: 	New
      ' Desc: 	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
          ' Formatters that use ISerializable call this signature when rebuilding the object, and
          ' forwarding info and context unchanged leaves all reading of stored state to the base.
          MyBase.New(info, context)
      End Sub

      '*************************************************************************************************
      ' Name:		InitializeSchema
      ' Desc:	Initialize Schema
      '*************************************************************************************************
      Protected Overrides Sub InitializeSchema()

          ' The base call must come first: the assignment below then has the last word, whereas
          ' reversing the two would let any DatabaseObjectType the base assigns replace None.
          MyBase.InitializeSchema()
          With Me.Schema
              .DatabaseObjectType = DatabaseObjectTypeEnum.None
          End With

      End Sub

  End Class

  '***************************************************************************************************************************
  ' APPLICATION PRODUCT QUESTIONS ITEM CLASS
  '***************************************************************************************************************************
  <Serializable()> _
  Public Class ApplicationProductQuestion
      Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationProductQuestion

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New()

          MyBase.New()

      End Sub

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal Container As IBusinessObjectCollection)

          ' The item is handed its owning collection only through the base; this class keeps no
          ' reference of its own.
          MyBase.New(Container)

      End Sub

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal Container As IBusinessObjectCollection, _
              ByVal Row As DataRow)

          MyBase.New(Container, Row)

      End Sub

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal Schema As ISchema)

          ' Here the caller supplies the ISchema directly; the item class has no InitializeSchema
          ' override, so nothing in this class alters that schema afterwards.
          MyBase.New(Schema)

      End Sub

      '*************************************************************************************************
      ' Name: 	New
      ' Desc: 	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
          MyBase.New(info, context)
      End Sub

  End Class

End Namespace
