''' <summary>
''' Checks what the About form shows on load: the days left and the order button text in the stored
''' language, and an error plus self-disposal when the key is missing. Each test builds the key
''' through Install and opens the form through Shown.
''' </summary>
Public Class AboutTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes each test's instance, so every test's key is deleted before the next test
    ''' runs.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Remove()
    End Sub

    Private Shared Function Shown() As About
        Dim about As New About
        about.Show()
        Return about
    End Function

    <Theory>
    <InlineData("EN", "11 days left for evaluation", "Order")>
    <InlineData("TW", "試用期只餘 11 日", "購買")>
    <InlineData("CN", "试用期只余 11 日", "购买")>
    <InlineData(Nothing, "11", "Order")>
    Public Sub LoadShowsTheDaysLeftInTheLanguage(ByVal language As String, ByVal daysLeft As String, ByVal order As String)
        ' The evaluation started four days back, and every row expects 11 days left. The Nothing
        ' row stores no language value, and its label holds only the number.
        Evaluation(Today.AddDays(-4), language)
        Using about As About = Shown()
            Assert.Equal(daysLeft, about.dayleft.Text)
            Assert.Equal(order, about.Button1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadShowsNoDaysLeftAfterTheEvaluation()
        Evaluation(Today.AddDays(-20), "EN")
        Using about As About = Shown()
            Assert.Equal("0 days left for evaluation", about.dayleft.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadShowsTheErrorAndDisposesWithoutTheKey()
        Dim about As About = Nothing
        ' Shown is run inside MessageBoxesClosed so the error box is closed and does not block the
        ' test.
        Assert.True(MessageBoxesClosed(Sub() about = Shown()) > 0)
        Assert.True(about.IsDisposed)
    End Sub

End Class
