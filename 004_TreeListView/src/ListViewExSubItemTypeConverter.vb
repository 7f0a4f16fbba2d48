' Lets the Windows Forms designer write a ListViewExSubItem as a call to its parameterless
' constructor, by offering and building an InstanceDescriptor.
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization

Public Class ListViewExSubItemTypeConverter
    Inherits TypeConverter

    Public Overloads Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destType As System.Type) As Boolean
        If destType Is GetType(InstanceDescriptor) Then Return True
        Return MyBase.CanConvertTo(context, destType)
    End Function

    Public Overloads Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As Globalization.CultureInfo, ByVal value As Object, ByVal destType As System.Type) As Object
        ' Any other target type, or a value that is not a subitem, is handled by the base
        ' converter.
        If destType Is GetType(InstanceDescriptor) AndAlso TypeOf value Is ListViewExSubItem Then
            Dim ci As Reflection.ConstructorInfo = GetType(ListViewExSubItem).GetConstructor(New Type() {})
            ' False marks the descriptor as incomplete, so the designer's serializer still writes
            ' Text and Tag after construction.
            Return New InstanceDescriptor(ci, New Object() {}, False)
        End If
        Return MyBase.ConvertTo(context, culture, value, destType)
    End Function
End Class
