Public Class Form2

    ''' <summary>
    ''' Closes the window once no 7za process is left, so the caller goes on when the archive
    ''' has been unpacked onto the drive.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.Visible And Process.GetProcessesByName("7za").Length = 0 Then
            Me.Close()
        End If
    End Sub

End Class
