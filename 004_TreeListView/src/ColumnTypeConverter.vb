' Lets the forms designer generate code for a Column. It reports that conversion to
' InstanceDescriptor is possible and describes a Column as a call to its parameterless
' constructor. All other conversions are left to the base TypeConverter.
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Reflection
Imports System.Globalization

Public Class ColumnTypeConverter
	Inherits TypeConverter

	Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destType As System.Type) As Boolean
		If destType Is GetType(InstanceDescriptor) Then
			Return True
		End If
		Return MyBase.CanConvertTo(context, destType)

	End Function

	Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object, ByVal destType As System.Type) As Object
		If destType Is GetType(InstanceDescriptor) AndAlso TypeOf (value) Is Column Then
			Dim ctor As ConstructorInfo = GetType(Column).GetConstructor(New Type() {})
			' Passing False marks the descriptor as incomplete, so the designer also writes the
			' Text and Width assignments after constructing the column with no arguments.
			Return New InstanceDescriptor(ctor, New Object() {}, False)
		End If
		Return MyBase.ConvertTo(context, culture, value, destType)
	End Function


End Class
