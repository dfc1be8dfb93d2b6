''' <summary>
''' Shows the evaluation about-box: on load it counts the trial days left from the start date stored
''' in the registry, then relabels the form in the language named by a registry value. The bare day
''' count must be in the dayleft label before GetLanguage runs, because that method reads it back
''' into a localized sentence. The click handlers open a mail link and an order page through the
''' shell.
''' </summary>
Public Class About

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("mailto:sales@vendor.example ")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=billing%40vendor%2eexample&item_name=E%2dAddChecker%201%2e5&amount=10%2e00&no_shipping=0&no_note=1&currency_code=USD&lc=HK&bn=PP%2dBuyNowBF&charset=UTF%2d8")
    End Sub

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dateleft As Integer
        Dim expire As New Expire

        ' Counts days from today to fifteen days after the stored date, so a date stored today
        ' gives 15 and one stored five days ago gives 10.
        dateleft = DateDiff(DateInterval.Day, Today, CDate(expire.GetDateFromRegistry).AddDays(15))
        ' Any count outside 1 to 15 becomes 0: twenty days back gives -5, and the tomorrow
        ' fallback of GetDateFromRegistry gives 16, both shown as 0.
        If (dateleft < 1 Or dateleft > 15) Then dateleft = 0

        dayleft.Text = (dateleft & " days left for evaluation")

        ' Leaves only the number, which GetLanguage reads back and embeds in each language's text.
        dayleft.Text = dateleft

        ' 9 means GetLanguage hit an exception, such as a missing key, and already showed its
        ' message, so the form is disposed.
        If GetLanguage() = 9 Then
            Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 after relabeling and 9 on any exception; a code other than EN, TW or CN matches no
    ''' case, so designer texts and the bare number stay, still returning 0.
    ''' </summary>
    Function GetLanguage()
        Dim retval As Integer
        Try
            Dim reghash As Microsoft.Win32.RegistryKey
            Dim lang As String
            Dim dt As String

            reghash = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\\E-AddChecker\\Version")
            lang = reghash.GetValue("language")

            reghash.Close()

            ' Captured before each case clears the label.
            dt = dayleft.Text

            Select Case lang
                Case "EN"
                    With Me
                        .Text = ("About E-AddChecker")
                        Label1.Text = ("E-AddChecker 1.5 Evaluation Release")
                        Label2.Text = ("Copyright (C) 2005 by AlbeVex Soft")
                        Label3.Text = ("All right reserved")
                        Label4.Text = ("This is an unregister copy for evaluation use only. Please remember that any other use of this software requires payment of the registration fee.")
                        Label5.Text = ("Email :")
                        Label6.Text = ("Upon payment received, the full version of E-AddChecker will be email to the customer within 48 hours.")
                        dayleft.Text = ("")
                        Button1.Text = ("Order")
                        dayleft.Text = (dt + " days left for evaluation")

                    End With
                Case "TW"
                    With Me
                        .Text = ("關於 E-AddChecker")
                        Label1.Text = ("E-AddChecker 1.5 試用版")
                        Label2.Text = ("Copyright (C) 2005 by AlbeVex Soft")
                        Label3.Text = ("所有權利均予保留")
                        Label4.Text = ("這是一個未註冊拷貝，只供評估使用。 請記得，對於這軟體的其他用途必需付款註冊。")
                        Label5.Text = ("電郵 :")
                        Label6.Text = ("在收到付款後, 完整版本的 E-AddChecker 將會在48 個小時之內電郵至客戶的電郵戶口。")
                        dayleft.Text = ("")
                        Button1.Text = ("購買")
                        dayleft.Text = ("試用期只餘 " & dt & " 日")

                    End With

                Case "CN"
                    With Me
                        .Text = ("关於 E-AddChecker")
                        Label1.Text = ("E-AddChecker 1.5 试用版")
                        Label2.Text = ("Copyright (C) 2005 by AlbeVex Soft")
                        Label3.Text = ("所有权利均予保留")
                        Label4.Text = ("这是一个未注册拷贝，只供评估使用。 请记得，对於这软体的其他用途必需付款注册。")
                        Label5.Text = ("电邮 :")
                        Label6.Text = ("在收到付款后, 完整版本的 E-AddChecker 将会在48 个小时之内电邮至客户的电邮户口。")
                        dayleft.Text = ("")
                        Button1.Text = ("购买")
                        dayleft.Text = ("试用期只余 " & dt & " 日")

                    End With

            End Select

            retval = 0
        Catch ex As Exception
            retval = 9
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Return retval
        Finally
        End Try

        Return retval
    End Function

End Class
