' Gives the question collection and single question from CALNENIX.API.Base.ApplicationInfo
' serializable subclasses in this namespace, each one redeclaring the base constructors and
' forwarding arguments in the same order. No fields are added, so all state lives in the base
' classes. Only the collection overrides InitializeSchema, where the base runs first and
' DatabaseObjectType is then set to None, so that value is the one the schema ends with.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace ApplicationInfo
  ''' <summary>
  ''' The attribute has to sit on this class itself because .NET does not pass SerializableAttribute
  ''' on to subclasses.
  ''' </summary>
  <Serializable()> _
  Public Class ApplicationQuestions
      Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationQuestions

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
      Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

          ' Organisation and unit identifiers pass through untouched; whatever the base does with
          ' them, including null or empty strings, applies unchanged.
          MyBase.New(OrgId, OrgUnitId)

      End Sub

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal Name As String, _
              ByVal ParentObject As IBusinessObject)

          ' Name and parent are forwarded in that order; the parent is typed only as
          ' IBusinessObject, so any business object can be given.
          MyBase.New(Name, ParentObject)

      End Sub

      '*************************************************************************************************
      ' Name: 	New
      ' Desc: 	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
          ' Formatters that use ISerializable call this signature to rebuild the object, and each
          ' derived type must declare its own since constructors are not inherited.
          MyBase.New(info, context)
      End Sub

      '*************************************************************************************************
      ' Name:		InitializeSchema
      ' Desc:	Initialize Schema
      '*************************************************************************************************
      Protected Overrides Sub InitializeSchema()

          ' Ordering matters: with the base first, the None set below overrides any
          ' DatabaseObjectType the base chose; the other way round the base value would win.
          MyBase.InitializeSchema()
          With Me.Schema
              .DatabaseObjectType = DatabaseObjectTypeEnum.None
          End With
      End Sub

  End Class

  '***************************************************************************************************************************
  ' APPLICATION QUESTIONS ITEM CLASS
  '***************************************************************************************************************************
  <Serializable()> _
  Public Class ApplicationQuestion
      Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationQuestion

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New()

          ' Kept explicit because the other constructors would otherwise suppress the compiler's
          ' parameterless one.
          MyBase.New()

      End Sub

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal Container As IBusinessObjectCollection)

          MyBase.New(Container)

      End Sub

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal Container As IBusinessObjectCollection, _
              ByVal Row As DataRow)

          ' Both the container and the DataRow go to the base; this class reads neither, so the
          ' base alone decides what a null row does.
          MyBase.New(Container, Row)

      End Sub

      '*************************************************************************************************
      ' Name:		New
      ' Desc:	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal Schema As ISchema)

          MyBase.New(Schema)

      End Sub

      '*************************************************************************************************
      ' Name: 	New
      ' Desc: 	Public Constructor
      '*************************************************************************************************
      Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
          ' Item counterpart of the collection's deserialization constructor, forwarding info and
          ' context unchanged.
          MyBase.New(info, context)
      End Sub

  End Class
End Namespace
