' Lets the Windows Forms designer write a ListViewExItem as a call to its parameterless
' constructor. CanConvertTo advertises InstanceDescriptor as a target, and ConvertTo builds that
' descriptor.
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization

Public Class ListViewExItemTypeConverter
    Inherits TypeConverter

    Public Overloads Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destType As System.Type) As Boolean
        If destType Is GetType(InstanceDescriptor) Then Return True
        Return MyBase.CanConvertTo(context, destType)
    End Function

    Public Overloads Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As Globalization.CultureInfo, ByVal value As Object, ByVal destType As System.Type) As Object
        ' Both conditions are needed: any other target type, or a value that is not an item, falls
        ' through to the base converter.
        If destType Is GetType(InstanceDescriptor) AndAlso TypeOf value Is ListViewExItem Then
            Dim ci As Reflection.ConstructorInfo = GetType(ListViewExItem).GetConstructor(New Type() {})
            ' The empty argument array matches the parameterless constructor. Passing False marks
            ' the descriptor as incomplete, so the serializer also writes the item's properties
            ' after constructing it.
            Return New InstanceDescriptor(ci, New Object() {}, False)
        End If
        Return MyBase.ConvertTo(context, culture, value, destType)
    End Function
End Class
