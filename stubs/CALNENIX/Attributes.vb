' Stand-in: the platform's attributes that the user layer applies to its properties (display order,
' serialization name, lookup and caption metadata), and the code type converter. They carry their
' arguments only.
Imports System.ComponentModel

Namespace CALNENIX.API

    ''' <summary>The name a property is serialized under.</summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public Class SerializationAttribute
        Inherits Attribute
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
        Public ReadOnly Property Name As String
    End Class

    ''' <summary>Shows a code property as its code text.</summary>
    Public Class CodeTypeConverter
        Inherits TypeConverter
        Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
            Return destinationType Is GetType(String) OrElse MyBase.CanConvertTo(context, destinationType)
        End Function
        Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
            If destinationType Is GetType(String) AndAlso TypeOf value Is CALNENIX.API.Core.ICode Then Return CType(value, Core.ICode).Code
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End Function
    End Class

End Namespace

Namespace CALNENIX.API.Core

    <AttributeUsage(AttributeTargets.Property)>
    Public Class LDisplaySequenceAttribute
        Inherits Attribute
        Public Sub New(ByVal sequence As Integer)
            Me.Sequence = sequence
        End Sub
        Public ReadOnly Property Sequence As Integer
    End Class

    <AttributeUsage(AttributeTargets.Property)>
    Public Class LDisplayHiddenAttribute
        Inherits Attribute
    End Class

End Namespace

Namespace CALNENIX.Objects.Extensions

    ''' <summary>The code view a lookup property chooses from.</summary>
    Public Interface ICodesVIEW
        Inherits CALNENIX.API.Core.ICode
    End Interface

    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=True)>
    Public Class LookupClassPropertyAttribute
        Inherits Attribute
        Public Sub New(ByVal lookupType As Type)
            Me.LookupType = lookupType
        End Sub
        Public Sub New(ByVal lookupType As Type, ByVal valueMember As String, ByVal displayMember As String, ByVal position As Integer, ByVal isString As Boolean)
            Me.LookupType = lookupType : Me.ValueMember = valueMember : Me.DisplayMember = displayMember : Me.Position = position : Me.IsString = isString
        End Sub
        Public ReadOnly Property LookupType As Type
        Public ReadOnly Property ValueMember As String
        Public ReadOnly Property DisplayMember As String
        Public ReadOnly Property Position As Integer
        Public ReadOnly Property IsString As Boolean
    End Class

    <AttributeUsage(AttributeTargets.Property)>
    Public Class IsItemPropAttribute
        Inherits Attribute
        Public Sub New(ByVal itemName As String)
            Me.ItemName = itemName
        End Sub
        Public ReadOnly Property ItemName As String
    End Class

    ''' <summary>A caption taken from the resources under this key.</summary>
    <AttributeUsage(AttributeTargets.Property)>
    Public Class DescriptionResourceAAttribute
        Inherits Attribute
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
    End Class

End Namespace
