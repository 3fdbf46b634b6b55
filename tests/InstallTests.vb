''' <summary>
''' Drives Form1 through the USB tab with temporary folders as drives, checking the labels and
''' buttons, the files an upgrade unpacks, and the refusal of a fixed drive. It also checks that
''' Form2 stays open while any 7za process exists.
''' </summary>
Public Class InstallTests

    <Fact>
    Public Sub NextShowsSpaceAndDriveWithOldSystemGetsUpgrade()
        Using wizard As Form1 = ShowWizard()
            wizard.btnNext.PerformClick()
            Assert.Same(wizard.tbUSB, wizard.tbWiz.SelectedTab)
            Assert.Equal("30 MB of space required", wizard.lblRequiredspace.Text)
            ' Free space depends on the real drive, so only its form is checked: a whole number of
            ' MB or GB.
            Assert.Matches("^\d+ [MG]B of total space on USB$", wizard.lblFreespace.Text)
            Assert.Equal("You have enough space on your USB to install Retroplay", wizard.lblNeed.Text)
            Assert.True(wizard.btnInstall.Enabled)
            Assert.False(wizard.btnUpgrade.Visible)

            Dim drive As String = NewFolder()
            ' The assertions below expect an f.req on the drive to swap Install for Upgrade and to
            ' blank the free-space label.
            IO.File.WriteAllText(IO.Path.Combine(drive, "f.req"), "")
            SelectDrive(wizard, drive)
            Assert.True(wizard.btnUpgrade.Visible)
            Assert.False(wizard.btnInstall.Visible)
            Assert.Equal("", wizard.lblFreespace.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UpgradeUnpacksListedFilesAndEndsOnDone()
        Using wizard As Form1 = ShowWizard()
            wizard.btnNext.PerformClick()
            Dim drive As String = NewFolder()
            IO.File.WriteAllText(IO.Path.Combine(drive, "f.req"), "old")
            SelectDrive(wizard, drive)
            wizard.btnUpgrade.PerformClick()
            For Each name As String In {"procrcpr.com", "autoexec.bat", "autoinit.com", "v.req", "gchoose2.bat", "gchoose.bat", "gchoosep.bat", "gchoosem.bat"}
                Assert.True(IO.File.Exists(IO.Path.Combine(drive, name)), name)
            Next
            ' The upgrade writes the listed files but leaves the existing f.req content as it was.
            Assert.Equal("old", IO.File.ReadAllText(IO.Path.Combine(drive, "f.req")))
            Assert.Same(wizard.tbEnd, wizard.tbWiz.SelectedTab)
        End Using
    End Sub

    <Fact>
    Public Sub InstallRefusesDriveThatIsNotRemovable()
        Using wizard As Form1 = ShowWizard()
            wizard.btnNext.PerformClick()
            Dim drive As String = NewFolder()
            SelectDrive(wizard, drive)
            Dim message As String = Nothing
            ' Mono's message box keeps its text in a private field.
            WhenShown(Sub(box)
                          message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                          box.Close()
                      End Sub)
            ' PerformClick does not return while the message box is open. WhenShown's timer reads
            ' the box's text and closes it, which lets the click finish.
            wizard.btnInstall.PerformClick()
            Assert.Equal("You have selected a non USB drive", message)
            Assert.Empty(IO.Directory.GetFileSystemEntries(drive))
            ' readme is resolved against the current directory that ShowWizard set, so nothing was
            ' unpacked there either.
            Assert.False(IO.Directory.Exists("readme"))
        End Using
    End Sub

    <Fact>
    Public Sub WaitWindowStaysOpenWhile7zaRuns()
        ' The 7za benchmark, run on one thread with its output redirected, keeps a 7za process
        ' alive for Form2's timer to see.
        Dim unpacking As Process = Process.Start(New ProcessStartInfo("7za", "b -mmt1") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim openWhileRunning As Boolean
        ' After 1.5 s the test's timer records whether the window is still open and kills 7za.
        ' Form2's own tick then finds no 7za and closes, which ends ShowDialog.
        Using window As New Form2, timer As New Timer With {.Interval = 1500}
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       openWhileRunning = window.Visible
                                       unpacking.Kill()
                                   End Sub
            timer.Start()
            window.ShowDialog()
        End Using
        ' Kills 7za if the window closed before the test's timer fired, so no process outlives the
        ' test.
        If Not unpacking.HasExited Then unpacking.Kill()
        Assert.True(openWhileRunning)
    End Sub

End Class
