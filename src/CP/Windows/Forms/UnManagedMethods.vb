Namespace CP.Windows.Forms
    ''' <summary>
    ''' The shell functions that the folder dialog's event args call.
    ''' </summary>
    Friend Class UnManagedMethods

        ''' <summary>
        ''' Writes the file system path of the item ID list into path.
        ''' </summary>
        Friend Declare Auto Function SHGetPathFromIDList Lib "shell32.dll" (ByVal pidl As IntPtr, ByVal path As System.Text.StringBuilder) As Boolean

        ''' <summary>
        ''' Frees an item ID list that the shell allocated in COM task memory.
        ''' </summary>
        Friend Shared Sub SHMemFree(ByVal pidl As IntPtr)
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(pidl)
        End Sub

    End Class
End Namespace
