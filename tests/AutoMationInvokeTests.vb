Imports PC_DMIS_ProblemReportTools.Utility

Public Class AutoMationInvokeTests

    <Fact>
    Public Sub InvokePropertyForGetReadsAValueAndGivesNothingOnFailure()
        ' Length of "abc" is read by reflection. The unknown name and the Nothing object both give
        ' Nothing, because InvokePropertyForGet swallows every exception.
        Assert.Equal(3, AutoMationInvoke.InvokePropertyForGet("abc", "Length"))
        Assert.Null(AutoMationInvoke.InvokePropertyForGet("abc", "NoSuchProperty"))
        Assert.Null(AutoMationInvoke.InvokePropertyForGet(Nothing, "Length"))
    End Sub

    <Fact>
    Public Sub InvokePropertyForGet2ReadsAValueAndThrowsOnFailure()
        Dim list As New ArrayList(7)
        ' ArrayList(7) has capacity 7. The extra read of all unindexed String properties and Count
        ' must not throw for an ArrayList, a String, an exception or a StringCollection.
        Assert.Equal(7, AutoMationInvoke.InvokePropertyForGet2(list, "Capacity"))
        Assert.Equal(3, AutoMationInvoke.InvokePropertyForGet2("abc", "Length"))
        Assert.Equal("x", AutoMationInvoke.InvokePropertyForGet2(New ArgumentException("x"), "Message"))
        Assert.Equal(0, AutoMationInvoke.InvokePropertyForGet2(New Specialized.StringCollection, "Count"))
        Assert.ThrowsAny(Of Exception)(Function() AutoMationInvoke.InvokePropertyForGet2(list, "NoSuchProperty"))
        Assert.ThrowsAny(Of Exception)(Function() AutoMationInvoke.InvokePropertyForGet2(Nothing, "Capacity"))
    End Sub

    <Fact>
    Public Sub InvokePropertyForSetWritesTheValue()
        Dim builder As New UriBuilder("http://localhost/")
        AutoMationInvoke.InvokePropertyForSet(builder, "Port", 8080)
        Assert.Equal(8080, builder.Port)
    End Sub

    <Fact>
    Public Sub InvokeMethodPassesTheArgumentsAndWrapsAnExceptionInside()
        Assert.Equal("bc", AutoMationInvoke.InvokeMethod("abcd", "Substring", 1, 2))
        ' Substring(9, 1) on a four-character string fails inside the call, so
        ' ArgumentOutOfRangeException arrives as the inner exception.
        Dim ex As Exception = Assert.Throws(Of Reflection.TargetInvocationException)(Function() AutoMationInvoke.InvokeMethod("abcd", "Substring", 9, 1))
        Assert.IsType(Of ArgumentOutOfRangeException)(ex.InnerException)
    End Sub

    <Fact>
    Public Sub GetTypesFromParamsGivesTheTypesOfTheValues()
        Assert.Empty(AutoMationInvoke.getTypesFromParams())
        ' An empty ParamArray gives a zero-length array. Otherwise each type comes from the
        ' runtime value, so 1 gives Integer.
        Assert.Equal({GetType(Integer), GetType(String)}, AutoMationInvoke.getTypesFromParams(1, "a"))
    End Sub

End Class
