Imports System.Reflection

''' <summary>
''' Binder for the InvokeMember(SetProperty) calls of Helper.CopyMemoryProperties. ModelProperty
''' hands every value on as a string, and ChangeType turns it into the type the property takes.
''' </summary>
Public Class CustomBinder
    Inherits Binder

    ''' <summary>
    ''' Takes the setter whose parameter count fits the arguments (index arguments, then the value)
    ''' and converts each argument to its parameter's type.
    ''' </summary>
    Public Overrides Function BindToMethod(ByVal bindingAttr As BindingFlags, ByVal match() As MethodBase, ByRef args() As Object, ByVal modifiers() As ParameterModifier, ByVal culture As Globalization.CultureInfo, ByVal names() As String, ByRef state As Object) As MethodBase
        state = Nothing
        For Each m As MethodBase In match
            Dim pars() As ParameterInfo = m.GetParameters
            If pars.Length = args.Length Then
                For i As Integer = 0 To args.Length - 1
                    args(i) = ChangeType(args(i), pars(i).ParameterType, culture)
                Next
                Return m
            End If
        Next
        Throw New MissingMethodException
    End Function

    Public Overrides Function ChangeType(ByVal value As Object, ByVal type As Type, ByVal culture As Globalization.CultureInfo) As Object
        If value Is Nothing OrElse type.IsInstanceOfType(value) Then Return value
        If type.IsEnum Then Return [Enum].Parse(type, CStr(value))
        Return Convert.ChangeType(value, type, culture)
    End Function

    Public Overrides Function BindToField(ByVal bindingAttr As BindingFlags, ByVal match() As FieldInfo, ByVal value As Object, ByVal culture As Globalization.CultureInfo) As FieldInfo
        Throw New NotSupportedException
    End Function

    Public Overrides Sub ReorderArgumentArray(ByRef args() As Object, ByVal state As Object)
    End Sub

    Public Overrides Function SelectMethod(ByVal bindingAttr As BindingFlags, ByVal match() As MethodBase, ByVal types() As Type, ByVal modifiers() As ParameterModifier) As MethodBase
        Throw New NotSupportedException
    End Function

    Public Overrides Function SelectProperty(ByVal bindingAttr As BindingFlags, ByVal match() As PropertyInfo, ByVal returnType As Type, ByVal indexes() As Type, ByVal modifiers() As ParameterModifier) As PropertyInfo
        Throw New NotSupportedException
    End Function
End Class
