' A multi-step wizard form that lets the user choose a ready removable drive, shows whether the
' drive is large enough for a bundled archive, and then either installs or upgrades onto it. On
' load, the drive list is narrowed and two of the three step tabs are detached, so the tab control
' shows one step at a time. Next, Install and Upgrade attach the following tab, select it and then
' detach the previous one. Install formats the drive, extracts the archive and waits on Form2. It
' treats the presence of f.req on the drive root as success before writing the chosen options to
' SETTINGS.INI there.
Imports System.IO
Public Class Form1
    Dim confirm As Boolean
    ''' <summary>
    ''' Set once on load from the process's current directory; the readme copy and install paths are
    ''' built from it, while rettemp.ret is opened by a relative name.
    ''' </summary>
    Dim curdir As String
    Dim ini As INIFile.INIFile
    Dim totalspace As Integer
    Dim requiredspace As Integer
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        curdir = My.Computer.FileSystem.CurrentDirectory
        txtReadme.Text = ""
        ' Detaching these tabs leaves only the intro tab visible until btnNext_Click and the
        ' install handlers attach them again.
        tbWiz.Controls.Remove(tbUSB)
        tbWiz.Controls.Remove(tbEnd)
        ' ReadAllText throws if readme.txt is not in the starting directory, so loading stops at
        ' this point.
        txtReadme.Text = My.Computer.FileSystem.ReadAllText(curdir & "\readme.txt")
        lblVer.Text = My.Settings.version
        lblWeb.Text = My.Settings.web
        Dim NUM As Integer = cboDrive.Items.Count()
        If NUM > 0 Then          '   AS LONG AS I HAVE ONE ITEM

            ' Removes leading entries until the first one is a removable drive or the list is
            ' empty, so index 0 is always removable before the later passes run.
            While NUM > 0 AndAlso My.Computer.FileSystem.GetDriveInfo(cboDrive.Items(0)).DriveType <> IO.DriveType.Removable
                cboDrive.Items.RemoveAt(0)
                NUM = cboDrive.Items.Count()
            End While
        End If
        NUM = cboDrive.Items.Count()
        ' The bound is fixed when the loop starts, yet each pass tests only the entry currently at
        ' index 0. Not-ready entries are therefore peeled off the front until a ready one leads,
        ' and later passes then change nothing.
        For n = 0 To cboDrive.Items.Count - 1
            If My.Computer.FileSystem.GetDriveInfo(cboDrive.Items(0)).IsReady = False Then
                cboDrive.Items.RemoveAt(0)
            End If

        Next


        ' Each entry after index 0 is checked, from the last one down, so that a removal does not
        ' move an unchecked entry past the loop. Index 0 was already filtered.
        For n = cboDrive.Items.Count - 1 To 1 Step -1
            If cboDrive.Items.Count() > 1 Then
                If My.Computer.FileSystem.GetDriveInfo(cboDrive.Items(n)).DriveType() <> IO.DriveType.Removable Then
                    cboDrive.Items.RemoveAt(n)
                End If

            End If
        Next

        For n = cboDrive.Items.Count - 1 To 1 Step -1
            If cboDrive.Items.Count() > 1 Then
                If My.Computer.FileSystem.GetDriveInfo(cboDrive.Items(n)).IsReady = False Then
                    cboDrive.Items.RemoveAt(n)
                End If
            End If
        Next

        ' This is a final front-only pass: a leading entry is removed only while it is not
        ' removable, as in the while loop above.
        For n = 0 To cboDrive.Items.Count - 1
            If My.Computer.FileSystem.GetDriveInfo(cboDrive.Items(0)).DriveType <> IO.DriveType.Removable Then
                cboDrive.Items.RemoveAt(0)
            End If
        Next

    End Sub

    Private Sub btnFonts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFonts.Click
        fonts.Show()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        tbWiz.Controls.Add(tbUSB)
        tbWiz.SelectedTab = tbUSB
        tbWiz.Controls.Remove(tbIntro)
        ' The byte count is assigned to Text through an implicit conversion to decimal digits. The
        ' displayed requirement is the archive size plus 30000000 bytes.
        lblRequiredspace.Text = My.Computer.FileSystem.GetFileInfo("rettemp.ret").Length + 30000000
        ' Total capacity is used, not free space, because the install reformats the drive.
        lblFreespace.Text = My.Computer.FileSystem.GetDriveInfo(cboDrive.Drive).TotalSize

        ' The enabling test uses a margin of 20000000 bytes, smaller than the 30000000 shown in
        ' the label, so a drive can pass while it sits just under the displayed figure.
        If My.Computer.FileSystem.GetDriveInfo(cboDrive.Drive).TotalSize > My.Computer.FileSystem.GetFileInfo("rettemp.ret").Length + 20000000 Then
            lblNeed.Text = "You have enough space on your USB to install Retroplay"
            lblNeed.ForeColor = Color.Green
            btnInstall.Enabled = True
        Else
            lblNeed.Text = "You don't have a big enough USB drive to install Retroplay"
            lblNeed.ForeColor = Color.Red
            btnInstall.Enabled = False
        End If

        ' Digit count selects the unit, and the low digits are truncated in powers of ten. For
        ' example, 180000000 has 9 digits, so Remove(3, 6) gives "180 MB". A rewritten label is
        ' longer than 12 characters, so no later test matches it. Values outside 7 to 12 digits
        ' stay as raw bytes.
        If lblRequiredspace.Text.Length = 7 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(1, 6) & " MB of space required"
        End If
        If lblRequiredspace.Text.Length = 8 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(2, 6) & " MB of space required"
        End If
        If lblRequiredspace.Text.Length = 9 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(3, 6) & " MB of space required"
        End If


        If lblRequiredspace.Text.Length = 10 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(1, 9) & " GB of space required"
        End If
        If lblRequiredspace.Text.Length = 11 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(2, 9) & " GB of space required"
        End If
        If lblRequiredspace.Text.Length = 12 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(3, 9) & " GB of space required"
        End If


        If lblFreespace.Text.Length = 7 Then
            lblFreespace.Text = lblFreespace.Text.Remove(1, 6) & " MB of total space on USB"
        End If
        If lblFreespace.Text.Length = 8 Then
            lblFreespace.Text = lblFreespace.Text.Remove(2, 6) & " MB of total space on USB"
        End If
        If lblFreespace.Text.Length = 9 Then
            lblFreespace.Text = lblFreespace.Text.Remove(3, 6) & " MB of total space on USB"
        End If


        ' For example, a TotalSize of 8000000000 has 10 digits, so Remove(1, 9) leaves "8" and the
        ' label reads "8 GB of total space on USB".
        If lblFreespace.Text.Length = 10 Then
            lblFreespace.Text = lblFreespace.Text.Remove(1, 9) & " GB of total space on USB"
        End If
        If lblFreespace.Text.Length = 11 Then
            lblFreespace.Text = lblFreespace.Text.Remove(2, 9) & " GB of total space on USB"
        End If
        If lblFreespace.Text.Length = 12 Then
            lblFreespace.Text = lblFreespace.Text.Remove(3, 9) & " GB of total space on USB"
        End If


        ' A drive holding f.req without v.req is treated as needing an upgrade: Install is swapped
        ' for Upgrade and the size labels are blanked. And evaluates both existence checks.
        If My.Computer.FileSystem.FileExists(cboDrive.Drive & "\f.req") And Not My.Computer.FileSystem.FileExists(cboDrive.Drive & "\v.req") Then
            btnUpgrade.Visible = True
            btnInstall.Visible = False
            lblNeed.Text = ""
            lblRequiredspace.Text = ""
            lblFreespace.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' End terminates the process at once, without running the form's closing events.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        End
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        ' btnCanrestart issues shutdown -a to abort the pending restart.
        If cboRestart.Checked = True Then
            btnCanrestart.Visible = True
            ' The restart is scheduled 60 seconds ahead, and the wizard stays open so that it can
            ' still be cancelled.
            Shell("shutdown -r -t 60", vbNormalNoFocus)
        Else
            End
        End If
    End Sub

    Private Sub btnInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInstall.Click
        ' The drive type is checked again here, since the selected drive can differ from the
        ' filtered list.
        If My.Computer.FileSystem.GetDriveInfo(cboDrive.Drive).DriveType = IO.DriveType.Removable Then
            If MsgBox("All the files on your USB drive will be DELETED if you install Retroplay USB, it is recommended that you backup your data on the usb drive up first before installing, continue installing?", vbYesNo, "Are you sure?") = vbYes Then
                ' A temporary readme folder holding readme.txt is created, and the formatting
                ' command's last argument names it.
                My.Computer.FileSystem.CreateDirectory(curdir & "\readme")
                My.Computer.FileSystem.CopyFile(curdir & "\readme.txt", curdir & "\readme\readme.txt")
                ' Wait is True, so the formatting command finishes before the readiness check
                ' below looks at the drive.
                Shell("cmd /c makebootfat -o \\.\" & cboDrive.Drive & " -L RetplayUSB -2 fat16.bin -3 fat32lba.bin -m mbrfat.bin readme", vbHide, True)
                ' If the drive is not ready after the first run, the command is repeated without
                ' the -m boot record option.
                If My.Computer.FileSystem.GetDriveInfo(cboDrive.Drive).IsReady = False Then
                    Shell("cmd /c makebootfat -o \\.\" & cboDrive.Drive & " -L RetplayUSB -2 fat16.bin -3 fat32lba.bin readme", vbHide, True)
                End If
                My.Computer.FileSystem.DeleteDirectory(curdir & "\readme", FileIO.DeleteDirectoryOption.DeleteAllContents)
                ' This extraction runs without waiting, so the modal Form2 is what holds the
                ' wizard until the user closes it.
                Shell("7za x -o" & cboDrive.Drive & " -pARCHIVE_PASSWORD -y rettemp.ret", vbHide)
                Form2.ShowDialog()
                ' Success is judged only by f.req existing on the drive root once Form2 closes.
                If My.Computer.FileSystem.FileExists(cboDrive.Drive & "\f.req") Then
                    ' The four values go under the "main" section of SETTINGS.INI on the drive
                    ' root, using the combo box text exactly as selected.
                    INIFile.INIFile.SetValue("main", "screensaver", cboScreensaver.Text, cboDrive.Drive & "\SETTINGS.INI")
                    INIFile.INIFile.SetValue("main", "screensavertimeout", cboTimeout.Text, cboDrive.Drive & "\SETTINGS.INI")
                    INIFile.INIFile.SetValue("main", "font", cboFont.Text, cboDrive.Drive & "\SETTINGS.INI")
                    INIFile.INIFile.SetValue("main", "web", My.Settings.web, cboDrive.Drive & "\SETTINGS.INI")
                    tbWiz.Controls.Add(tbEnd)
                    tbWiz.SelectedTab = tbEnd
                    tbWiz.Controls.Remove(tbUSB)
                    ' The web setting with "/gamedisk" appended is opened by the system's default
                    ' handler.
                    Process.Start(My.Settings.web & "/gamedisk")
                Else
                    If My.Computer.FileSystem.DirectoryExists(curdir & "\readme") Then
                        My.Computer.FileSystem.DeleteDirectory(curdir & "\readme", FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If
                    MsgBox("Installation failed")
                End If
            End If
        Else
            MsgBox("You have selected a non USB drive")
        End If
    End Sub

    Private Sub lblWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWeb.Click
        Process.Start(My.Settings.web)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        AboutBox.ShowDialog()
    End Sub

    Private Sub btnCanrestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCanrestart.Click
        ' shutdown -a cancels the restart scheduled in btnEnd_Click, and the checkbox is cleared
        ' to match.
        Shell("shutdown -a", vbNormalNoFocus)
        btnCanrestart.Visible = False
        cboRestart.Checked = False
    End Sub

    ''' <summary>
    ''' This handler repeats the size check and formatting from btnNext_Click, so the two copies
    ''' must be changed together to stay consistent.
    ''' </summary>
    Private Sub cboDrive_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDrive.SelectedIndexChanged
        lblRequiredspace.Text = My.Computer.FileSystem.GetFileInfo("rettemp.ret").Length + 30000000
        lblFreespace.Text = My.Computer.FileSystem.GetDriveInfo(cboDrive.Drive).TotalSize

        If My.Computer.FileSystem.GetDriveInfo(cboDrive.Drive).TotalSize > My.Computer.FileSystem.GetFileInfo("rettemp.ret").Length + 20000000 Then
            lblNeed.Text = "You have enough space on your USB to install Retroplay"
            lblNeed.ForeColor = Color.Green
            btnInstall.Enabled = True
        Else
            lblNeed.Text = "You don't have a big enough USB drive to install Retroplay"
            lblNeed.ForeColor = Color.Red
            btnInstall.Enabled = False
        End If

        If lblRequiredspace.Text.Length = 7 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(1, 6) & " MB of space required"
        End If
        If lblRequiredspace.Text.Length = 8 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(2, 6) & " MB of space required"
        End If
        If lblRequiredspace.Text.Length = 9 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(3, 6) & " MB of space required"
        End If


        If lblRequiredspace.Text.Length = 10 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(1, 9) & " GB of space required"
        End If
        If lblRequiredspace.Text.Length = 11 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(2, 9) & " GB of space required"
        End If
        If lblRequiredspace.Text.Length = 12 Then
            lblRequiredspace.Text = lblRequiredspace.Text.Remove(3, 9) & " GB of space required"
        End If


        If lblFreespace.Text.Length = 7 Then
            lblFreespace.Text = lblFreespace.Text.Remove(1, 6) & " MB of total space on USB"
        End If
        If lblFreespace.Text.Length = 8 Then
            lblFreespace.Text = lblFreespace.Text.Remove(2, 6) & " MB of total space on USB"
        End If
        If lblFreespace.Text.Length = 9 Then
            lblFreespace.Text = lblFreespace.Text.Remove(3, 6) & " MB of total space on USB"
        End If


        If lblFreespace.Text.Length = 10 Then
            lblFreespace.Text = lblFreespace.Text.Remove(1, 9) & " GB of total space on USB"
        End If
        If lblFreespace.Text.Length = 11 Then
            lblFreespace.Text = lblFreespace.Text.Remove(2, 9) & " GB of total space on USB"
        End If
        If lblFreespace.Text.Length = 12 Then
            lblFreespace.Text = lblFreespace.Text.Remove(3, 9) & " GB of total space on USB"
        End If
        ' The upgrade check runs last, so it overrides the install state and size text set above
        ' for this drive.
        If My.Computer.FileSystem.FileExists(cboDrive.Drive & "\f.req") And Not My.Computer.FileSystem.FileExists(cboDrive.Drive & "\v.req") Then
            btnUpgrade.Visible = True
            btnInstall.Visible = False
            lblNeed.Text = ""
            lblRequiredspace.Text = ""
            lblFreespace.Text = ""
        End If

    End Sub

    Private Sub btnUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpgrade.Click
        ' Only the listed entries are extracted, with -y overwriting existing files. Because v.req
        ' is among them, the f.req-without-v.req test no longer offers an upgrade for this drive
        ' afterwards.
        Shell("7za x -o" & cboDrive.Drive & " -pARCHIVE_PASSWORD -y rettemp.ret procrcpr.com autoexec.bat autoinit.com v.req gchoose2.bat gchoose.bat gchoosep.bat gchoosem.bat", vbHide)
        ' As with install, Shell does not wait, and the modal Form2 holds the wizard while
        ' extraction runs. The end tab is shown without checking any result.
        Form2.ShowDialog()
        tbWiz.Controls.Add(tbEnd)
        tbWiz.SelectedTab = tbEnd
        tbWiz.Controls.Remove(tbUSB)
    End Sub

End Class
