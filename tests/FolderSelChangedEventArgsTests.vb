''' <summary>
''' Builds a two-item ID list by hand in COM task memory and checks that the event args join its
''' item names into one path.
''' </summary>
Public Class FolderSelChangedEventArgsTests

    <Fact>
    Public Sub SelectedFolderPathWalksTheItemIdList()
        ' Each item's two-byte size counts itself, so 6 covers four letters, and two zero bytes
        ' end the list.
        Dim list As Byte() = {6, 0, AscW("h"c), AscW("o"c), AscW("m"c), AscW("e"c),
                              5, 0, AscW("d"c), AscW("o"c), AscW("c"c), 0, 0}
        Dim pidl As IntPtr = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(list.Length)
        System.Runtime.InteropServices.Marshal.Copy(list, 0, pidl, list.Length)
        Dim args As New CP.Windows.Forms.FolderSelChangedEventArgs(pidl)
        Assert.Equal("/home/doc", args.SelectedFolderPath)
        args.Dispose()
    End Sub

End Class
