' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.DriveListBox, from the VB6 compatibility
' library, which is not to be had here. It is a ComboBox listing the machine's drives, with the
' members that Form1 calls.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6
    Public Class DriveListBox
        Inherits System.Windows.Forms.ComboBox

        Public Sub New()
            For Each d As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives()
                Items.Add(d.Name)
            Next
        End Sub

        ''' <summary>
        ''' The selected drive or, while none is selected, the root of the current directory.
        ''' </summary>
        Public ReadOnly Property Drive() As String
            Get
                If SelectedIndex >= 0 Then
                    Return SelectedItem.ToString
                End If
                Return System.IO.Directory.GetDirectoryRoot(System.IO.Directory.GetCurrentDirectory())
            End Get
        End Property
    End Class
End Namespace
