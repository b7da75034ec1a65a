' Calls properties and methods on an object by name at run time through reflection. Each member
' reads the object's runtime type and hands the name to Type.InvokeMember with a GetProperty,
' SetProperty or InvokeMethod flag, and no state is kept between calls. InvokePropertyForGet turns
' every failure, a Nothing object included, into a Nothing result, while the other members let
' exceptions reach the caller.
Imports Microsoft.Win32.Registry
Imports System.Drawing.Icon
Imports System.Reflection

Namespace Utility
    Public Class AutoMationInvoke
        ''Invokes a property to get the return value
        Public Shared Function InvokePropertyForGet(ByVal rObj As Object, ByVal proName As String) As Object
            Try
                If rObj Is Nothing Then
                    Throw New Exception("The object invoked is null.")
                End If
                Dim objT As System.Type = rObj.GetType()
                Dim val As Object = objT.InvokeMember(proName, System.Reflection.BindingFlags.GetProperty, Nothing, rObj, Nothing)
                Return val
            Catch ex As System.Exception
                ' Any exception ends here, including the one thrown above for a Nothing object, so
                ' a Nothing result cannot be told apart from a property whose value is Nothing.
                Return Nothing
            End Try
        End Function

        ''Invokes a property to get the return value
        Public Shared Function InvokePropertyForGet2(ByVal rObj As Object, ByVal proName As String) As Object
            If rObj Is Nothing Then
                Throw New Exception("The object invoked is null.")
            End If
            Dim objT As System.Type = rObj.GetType()

            ' Every String property without an index is read first, so an exception from their
            ' getters reaches the caller too.
            For Each pInfo As System.Reflection.PropertyInfo In objT.GetProperties
                If pInfo.PropertyType.FullName = "System.String" AndAlso pInfo.GetIndexParameters().Length = 0 Then
                    pInfo.GetValue(rObj, Nothing)
                End If
            Next

            ' This goes through the catching getter, so a missing or failing Count property is
            ' ignored and its value is discarded.
            InvokePropertyForGet(rObj, "Count")
            Dim val As Object = objT.InvokeMember(proName, System.Reflection.BindingFlags.GetProperty, Nothing, rObj, Nothing)
            Return val
        End Function

        ''Invokes a property to set its value on an object
        Public Shared Sub InvokePropertyForSet(ByVal rObj As Object, ByVal proName As String, ByVal val As Object)
            If rObj Is Nothing Then
                Throw New Exception("The object invoked is null.")
            End If
            Dim objT As System.Type = rObj.GetType()
            ' SetProperty expects the new value as the single element of the args array, and bound
            ' 0 gives exactly one element.
            Dim paramsVals(0) As Object
            paramsVals(0) = val
            objT.InvokeMember(proName, System.Reflection.BindingFlags.SetProperty, Nothing, rObj, paramsVals)
        End Sub

        ''Invoke a method for a object ,the method have some parameters
        Public Shared Function InvokeMethod(ByVal rObj As Object, ByVal methodName As String, ByVal ParamArray paramVals() As Object) As Object
            If rObj Is Nothing Then
                Throw New Exception("The object invoked is null.")
            End If
            Dim objT As System.Type = rObj.GetType()
            ' With no extra arguments the ParamArray arrives as an empty array, so the method is
            ' invoked with zero arguments.
            Dim rtnVal As Object = objT.InvokeMember(methodName, System.Reflection.BindingFlags.InvokeMethod, Nothing, rObj, paramVals)
            Return rtnVal
        End Function

        ''Get the types from the params values
        Public Shared Function getTypesFromParams(ByVal ParamArray paramsVals() As Object) As System.Type()
            If paramsVals Is Nothing OrElse paramsVals.Length = 0 Then
                ' A bound of -1 gives a zero-length array, so callers get an empty Type array
                ' rather than Nothing.
                Dim typeArray(-1) As System.Type
                Return typeArray
            End If
            Dim paramTypes(paramsVals.Length - 1) As System.Type
            For paramNum As Integer = 0 To paramsVals.Length - 1
                ' GetType is called on each element, so every value must be non-Nothing. For
                ' example, (1, "a") yields Int32 and String.
                paramTypes(paramNum) = paramsVals(paramNum).GetType
            Next
            Return paramTypes
        End Function

    End Class
End Namespace
