<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The registry key that Expire and About open, and the message boxes of their error paths.
''' </summary>
Module Install

    Const KeyPath As String = "Software\E-AddChecker\Version"

    ''' <summary>
    ''' Makes the key of an evaluation install that started on the given day.
    ''' </summary>
    Sub Evaluation(ByVal started As Date, Optional ByVal language As String = Nothing)
        Registry.LocalMachine.CreateSubKey(KeyPath).Close()
        Dim expire As New Expire
        Dim security As New Security
        expire.RewriteRegistry("", "1.5 Evaluation Release")
        expire.RewriteRegistry("a", security.Hash(started.Day))
        expire.RewriteRegistry("b", security.Hash(started.Month))
        expire.RewriteRegistry("c", security.Hash(started.Year))
        If language IsNot Nothing Then expire.RewriteRegistry("language", language)
    End Sub

    Sub Remove()
        Registry.LocalMachine.DeleteSubKeyTree(KeyPath, False)
    End Sub

    Function Value(ByVal name As String)
        Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(KeyPath)
            Return key.GetValue(name)
        End Using
    End Function

    ''' <summary>
    ''' Runs the action while a timer closes each message box that it shows, and counts them.
    ''' </summary>
    Function MessageBoxesClosed(ByVal action As Action) As Integer
        Dim closed As Integer = 0
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim last As Form = If(Application.OpenForms.Count = 0, Nothing, Application.OpenForms(Application.OpenForms.Count - 1))
                If last IsNot Nothing AndAlso Not TypeOf last Is About Then
                    last.Close()
                    closed += 1
                End If
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return closed
    End Function

End Module
