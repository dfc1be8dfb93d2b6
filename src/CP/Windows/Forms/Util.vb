Imports System.ComponentModel
Imports System.Text

Namespace CP.Windows.Forms
    ''' <summary>
    ''' FolderSelChanged Event Arguments
    ''' </summary>
    Public Class FolderSelChangedEventArgs
        Inherits EventArgs
        Implements IDisposable

        ''' <summary>
        ''' The event args take over the item ID list, and Dispose frees it.
        ''' </summary>
        Friend Sub New(ByVal pidlNewSelect As IntPtr)
            pidlNewSelectValue = pidlNewSelect
        End Sub

        Private pidlNewSelectValue As IntPtr

        ''' <summary>
        ''' The ItemIDList of the selected Folder
        ''' </summary>
        Public ReadOnly Property SelectedFolderPidl() As IntPtr
            Get
                Return pidlNewSelectValue
            End Get
        End Property

        ''' <summary>
        ''' The Path of the selected Folder
        ''' </summary>
        Public ReadOnly Property SelectedFolderPath() As String
            Get
                ' 260 characters is MAX_PATH, the buffer size SHGetPathFromIDList expects.
                Dim path As New StringBuilder(260)
                UnManagedMethods.SHGetPathFromIDList(pidlNewSelectValue, path)
                Return path.ToString
            End Get
        End Property

        ''' <summary>
        ''' Frees the item ID list, so SelectedFolderPidl and SelectedFolderPath must not be used
        ''' afterwards. The pointer is not cleared, so call this only once.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            UnManagedMethods.SHMemFree(pidlNewSelectValue)
        End Sub
    End Class

    ''' <summary>
    ''' The IUnknown Interface Pointer obtained from
    ''' the Active Explorer Window. You can use this
    ''' Interface to get the Implemented Interfaces
    ''' </summary>
    Public Class IUnknownObtainedEventArgs
        Inherits EventArgs

        ''' <summary>
        ''' Keeps the reference passed in, and nothing here releases it.
        ''' </summary>
        Friend Sub New(ByVal siteUnknown As Object)
            siteUnknownValue = siteUnknown
        End Sub

        Private siteUnknownValue As Object


        Public ReadOnly Property SiteUnknown() As Object
            Get
                Return siteUnknownValue
            End Get
        End Property
    End Class


    ''' <summary>
    ''' ValidateFailedEventArgs
    ''' </summary>
    Public Class ValidateFailedEventArgs

        Friend Sub New(ByVal invalidText As String)
            ' Starts False, and a handler sets DismissDialog to True to ask for the dialog to
            ' close.
            dismissDialogValue = False
            invalidTextValue = invalidText
        End Sub

        Private invalidTextValue As String

        ''' <summary>
        ''' The Invalid Text Entered By the User
        ''' into the TextBox of Commond Dialog.
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        Public ReadOnly Property InvalidText() As String
            Get
                Return invalidTextValue
            End Get
        End Property

        Private dismissDialogValue As Boolean

        ''' <summary>
        ''' Close the Dailog ?
        ''' </summary>
        ''' <value>Boolean</value>
        ''' <returns>Boolean</returns>
        Public Property DismissDialog() As Boolean
            Get
                Return dismissDialogValue
            End Get
            Set(ByVal Value As Boolean)
                dismissDialogValue = Value
            End Set
        End Property

    End Class

End Namespace
