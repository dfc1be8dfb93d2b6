''' <summary>
''' Starts the About dialog as the program around it would: a new evaluation install stores
''' today's date, and a first argument (EN, TW or CN) sets the language.
''' </summary>
Module Program

    Sub Main(ByVal args As String())
        Dim expire As New Expire
        If Registry.LocalMachine.OpenSubKey("Software\E-AddChecker\Version") Is Nothing Then
            Registry.LocalMachine.CreateSubKey("Software\E-AddChecker\Version").Close()
            Dim security As New Security
            expire.RewriteRegistry("", "1.5 Evaluation Release")
            expire.RewriteRegistry("a", security.Hash(Today.Day))
            expire.RewriteRegistry("b", security.Hash(Today.Month))
            expire.RewriteRegistry("c", security.Hash(Today.Year))
        End If
        If args.Length > 0 Then expire.RewriteRegistry("language", args(0))
        Application.Run(New About)
    End Sub

End Module
