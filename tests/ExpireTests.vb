''' <summary>
''' Checks each Expire method against a real evaluation key, then again after the key is removed. On
''' the error paths, MessageBoxesClosed counts the message boxes that appear.
''' </summary>
Public Class ExpireTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Remove()
    End Sub

    <Fact>
    Public Sub Check1stRunFindsTheEvaluationAndFailsOnAMissingKey()
        Evaluation(Today)
        ' If the key exists, Check1stRun returns 0.
        Assert.Equal(0, CInt(New Expire().Check1stRun()))

        Remove()
        Dim result As Object = Nothing
        Assert.Equal(1, MessageBoxesClosed(Sub() result = New Expire().Check1stRun()))
        ' A missing key gives exactly one message box, and the result is 9.
        Assert.Equal(9, CInt(result))
    End Sub

    <Fact>
    Public Sub RewriteRegistryWritesNamedAndDefaultValuesAndFailsOnAMissingKey()
        Evaluation(Today)
        Assert.True(New Expire().RewriteRegistry("language", "TW"))
        ' An empty name writes the key's default value, which Value("") reads back.
        Assert.True(New Expire().RewriteRegistry("", "value"))
        Assert.Equal("TW", Value("language"))
        Assert.Equal("value", Value(""))

        Remove()
        Dim result As Object = Nothing
        Assert.Equal(1, MessageBoxesClosed(Sub() result = New Expire().RewriteRegistry("language", "EN")))
        Assert.False(result)
    End Sub

    <Fact>
    Public Sub GetDateFromRegistryReadsTheStoredDateOrGivesTomorrow()
        ' A leap day checks that day, month and year are each found again from their hashes.
        Evaluation(New Date(2024, 2, 29))
        Assert.Equal(New Date(2024, 2, 29), CDate(New Expire().GetDateFromRegistry()))

        ' A month hash of 13 cannot form a date, so one message box appears and the date falls
        ' back to tomorrow.
        Call New Expire().RewriteRegistry("b", New Security().Hash(13))
        Dim result As Object = Nothing
        Assert.Equal(1, MessageBoxesClosed(Sub() result = New Expire().GetDateFromRegistry()))
        Assert.Equal(Today.AddDays(1), CDate(result))
    End Sub

    <Fact>
    Public Sub GetMonthStringNamesTheTwelveMonths()
        Dim names As String() = {"January", "February", "March", "April", "May", "June", "July",
                                 "August", "September", "October", "November", "December"}
        For month As Integer = 1 To 12
            Assert.Equal(names(month - 1), New Expire().GetMonthString(month))
        Next
        Assert.Equal("March", New Expire().GetMonthString("3"))
        ' Numbers outside 1 to 12 name no month.
        Assert.Null(New Expire().GetMonthString(0))
        Assert.Null(New Expire().GetMonthString(13))
    End Sub

End Class
