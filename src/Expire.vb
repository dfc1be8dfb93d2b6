''' <summary>
''' Reads and writes trial data kept under one registry key in the local machine hive. Check1stRun
''' classifies the key's three coded values and default value. GetDateFromRegistry decodes those
''' same values into day, month and year and rebuilds a date with GetMonthString. Errors are shown
''' in a message box and turned into return values.
''' </summary>
Public Class Expire


    Function Check1stRun() As Object
        Try

            Dim reghash As Microsoft.Win32.RegistryKey
            Dim retval As Integer

            Dim hashA As String
            Dim hashB As String
            Dim hashC As String
            Dim releaseName As String

            reghash = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\\E-AddChecker\\Version", True)
            hashA = reghash.GetValue("a")
            hashB = reghash.GetValue("b")
            hashC = reghash.GetValue("c")
            releaseName = reghash.GetValue("")

            reghash.Close()

            ' 1 when all three equal these fixed strings; the release name is then not consulted.
            If hashA = "AC627AB1CCBDB62EC96E702F07F6425B" And hashB = "2A38A4A9316C49E5A833517C45D31070" And hashC = "28DD2C7955CE926456240B2FF0100BDE" Then
                retval = 1

            Else
                ' Otherwise 0 only for this exact default value, 1 for anything else, including a
                ' missing one.
                If releaseName = "1.5 Evaluation Release" Then
                    retval = 0
                Else
                    retval = 1
                End If

            End If

            Return retval

        Catch ex As Exception
            Dim retval As Integer
            ' 9 reports any exception, such as an absent key making OpenSubKey return Nothing.
            retval = 9
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Return retval
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Writes one string value under the given name; returns True, or False after showing the
    ''' error.
    ''' </summary>
    Function RewriteRegistry(ByVal InLocate As String, ByVal InString As String) As Object
        Dim retval As Boolean = True
        Try

            Dim reghash As Microsoft.Win32.RegistryKey

            reghash = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\\E-AddChecker\\Version", True)
            reghash.SetValue(InLocate, InString)

            reghash.Close()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            retval = False
        Finally
        End Try

        Return retval
    End Function

    Function GetDateFromRegistry()
        Dim objSecure As New Security
        Dim reghash As Microsoft.Win32.RegistryKey
        Try
            reghash = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\\E-AddChecker\\Version", True)
            ' Each bound pair matches the valid day, month and year range.
            Dim d As String = objSecure.UnHash(reghash.GetValue("a"), 1, 31)
            Dim m As String = objSecure.UnHash(reghash.GetValue("b"), 1, 12)
            Dim y As String = objSecure.UnHash(reghash.GetValue("c"), 2005, 2100)
            reghash.Close()

            ' Day 7 and month 3 give "7 March, " plus the year, parsed by CDate under the current
            ' culture.
            Return (CDate(d + " " + GetMonthString(m) + ", " + y))
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            ' About turns this tomorrow fallback into 16 days, clamped to 0.
            Return (Today.AddDays(1))
        Finally
        End Try
    End Function

    ''' <summary>
    ''' imonth is untyped, so a numeric string such as "3" still matches Case 3; values outside 1 to
    ''' 12 return Nothing.
    ''' </summary>
    Function GetMonthString(ByVal imonth)
        Select Case imonth
            Case 1
                Return ("January")
            Case 2
                Return ("February")
            Case 3
                Return ("March")
            Case 4
                Return ("April")
            Case 5
                Return ("May")
            Case 6
                Return ("June")
            Case 7
                Return ("July")
            Case 8
                Return ("August")
            Case 9
                Return ("September")
            Case 10
                Return ("October")
            Case 11
                Return ("November")
            Case 12
                Return ("December")
        End Select

    End Function

End Class
