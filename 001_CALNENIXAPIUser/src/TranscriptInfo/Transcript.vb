' Extends the base customer transcript collection and item with four user-defined fields: a coded
' status and three integer ids. The collection's InitializeSchema registers each field with its
' name, column, caption and limits after the inherited schema is built. The item declares one
' typed property per field, and each reads and writes through Getter and Setter using the same
' names. A second, string-valued property works on the same status field, turning the code object
' into its code text and back. Any name change has to be made both in the schema and in the
' matching Getter and Setter strings.
Option Explicit On

Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.FKL
Imports CALNENIX.Enumerations

Namespace TranscriptInfo

    <Serializable()> _
    Public Class TranscriptCustomerTranscripts
        Inherits CALNENIX.API.Base.TranscriptInfo.TranscriptCustomerTranscripts

#Region " Constructors "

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

#End Region ' Constructors

#Region " Public Methods "

#End Region ' Public Methods

#Region " Help Methods "

#End Region ' Help Methods

#Region " Custom Schema "

        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Schema
                'DatabaseObjectType Parameters
                .DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
                ' The three integer descriptors are declared here without instances. Each gets its
                ' New just before it is configured below.
                Dim oClassIdInfo, oPgmIdInfo, oSchedIdInfo As IntegerValuePropertyInfo
                ' Status field: an optional code property stored in USR_TRANSCRIPT_STATUS_CODE,
                ' with AppCode as its type.
                Dim oStatusCodeInfo As New CodePropertyInfo
                With oStatusCodeInfo
                    .Name = "UserDefinedTranscriptStatusCode"
                    .ColumnName = "USR_TRANSCRIPT_STATUS_CODE"
                    .Type = GetType(AppCode)
                    .PropertyType = PropertyTypeEnum.CodeProperty
                    .Caption = "Transcript Status Code"
                    .Description = "Transcript Status Code"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Public
                    ' Parameters are added in order, Subsystem then Type, both with False as the
                    ' third argument. The string property's setter later looks values up through
                    ' List on the resulting code object.
                    .Parameters.Add(New CodeParameter("Subsystem", "TRN", False))
                    .Parameters.Add(New CodeParameter("Type", "TRANSCRIPT_STATUS", False))
                End With
                .Add(oStatusCodeInfo)

                ' Program id field, stored in USR_PGM_ID. The same integer template is repeated
                ' for the class and schedule ids below, differing only in name, column, caption
                ' and description.
                oPgmIdInfo = New IntegerValuePropertyInfo
                With oPgmIdInfo
                    .Name = "UserDefinedPgmId"
                    .ColumnName = "USR_PGM_ID"
                    .Type = GetType(Integer)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "Pgm Id"
                    .Description = "Pgm Id"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Public
                    ' The declared range runs from -999999999 to 999999999, the largest nine-digit
                    ' values either side of zero. For example, 123456789 lies inside it and
                    ' 1000000000 does not.
                    .MinValue = -999999999
                    .MaxValue = 999999999
                End With
                .Add(oPgmIdInfo)

                oClassIdInfo = New IntegerValuePropertyInfo
                With oClassIdInfo
                    .Name = "UserDefinedClassId"
                    .ColumnName = "USR_CLASS_ID"
                    .Type = GetType(Integer)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "Class Id"
                    .Description = "Class Id"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Public
                    .MinValue = -999999999
                    .MaxValue = 999999999
                End With
                .Add(oClassIdInfo)

                oSchedIdInfo = New IntegerValuePropertyInfo
                With oSchedIdInfo
                    .Name = "UserDefinedSchedId"
                    .ColumnName = "USR_SCHED_ID"
                    .Type = GetType(Integer)
                    .PropertyType = PropertyTypeEnum.DataProperty
                    .Caption = "Sched Id"
                    .Description = "Sched Id"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = AccessModifiers.Public
                    .MinValue = -999999999
                    .MaxValue = 999999999
                End With
                ' Adds the schedule id last. The four fields are added in the order status,
                ' program, class, schedule, not in the order the variables were declared.
                .Add(oSchedIdInfo)

            End With
        End Sub

#End Region ' Custom Schema

    End Class

    <Serializable()> _
    Public Class TranscriptCustomerTranscript
        Inherits CALNENIX.API.Base.TranscriptInfo.TranscriptCustomerTranscript

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region ' Constructors


#Region " Public Methods "

#End Region ' Public Methods

#Region " Properties "
        <BindableAttribute(True)> _
        Public Overridable Property UserDefinedTranscriptStatusCode() As ICode
            Get
                Return CType(Getter("UserDefinedTranscriptStatusCode"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("UserDefinedTranscriptStatusCode", Value)
            End Set
        End Property

        ''' <summary>
        ''' Text view of the same stored status code. It reads the UserDefinedTranscriptStatusCode
        ''' entry rather than a value of its own, so both properties always reflect one stored
        ''' value.
        ''' </summary>
        <BindableAttribute(True)> _
        Public Overridable Property UserDefinedTranscriptStatusCodeString() As String
            Get
                Dim code As ICode = CType(Getter("UserDefinedTranscriptStatusCode"), ICode)
                ' When there is no code object yet, this returns an empty string instead of
                ' raising a NullReferenceException on code.Code.
                If (code Is Nothing) Then
                    Return String.Empty
                End If
                Return code.Code
            End Get
            Set(ByVal value As String)
                ' Resolves the text through List on the current code object and converts the match
                ' back with ToCodeObject. The property must therefore already hold a code object;
                ' when it is Nothing, the member access throws NullReferenceException before any
                ' lookup happens.
                Me.UserDefinedTranscriptStatusCode = Me.UserDefinedTranscriptStatusCode.List(value).ToCodeObject()
            End Set
        End Property

        <BindableAttribute(True)> _
        Public Overridable Property UserDefinedPgmId() As Integer
            Get
                ' If Getter returns Nothing, CType yields 0, so a missing program id reads as
                ' zero.
                Return CType(Getter("UserDefinedPgmId"), Int32)
            End Get
            Set(ByVal Value As Integer)
                Setter("UserDefinedPgmId", Value)
            End Set
        End Property

        <BindableAttribute(True)> _
        Public Overridable Property UserDefinedClassId() As Integer
            Get
                Return CType(Getter("UserDefinedClassId"), Int32)
            End Get
            Set(ByVal Value As Integer)
                Setter("UserDefinedClassId", Value)
            End Set
        End Property

        <BindableAttribute(True)> _
        Public Overridable Property UserDefinedSchedId() As Integer
            Get
                ' Same conversion as the other ids. The stored value is cast to Int32, and the
                ' setter stores the integer under the schema name UserDefinedSchedId.
                Return CType(Getter("UserDefinedSchedId"), Int32)
            End Get
            Set(ByVal Value As Integer)
                Setter("UserDefinedSchedId", Value)
            End Set
        End Property

#End Region ' Properties

    End Class

End Namespace
