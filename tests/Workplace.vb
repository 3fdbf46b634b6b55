' Forms and the current directory are shared by the whole process: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Sets up what the program finds when it starts: a current directory holding readme.txt and a
''' stand-in rettemp.ret.
''' </summary>
Friend Module Workplace
    Friend ReadOnly Root As String = FindRoot(AppDomain.CurrentDomain.BaseDirectory)

    Private Function FindRoot(ByVal dir As String) As String
        While Not IO.Directory.Exists(IO.Path.Combine(dir, "stubs"))
            dir = IO.Path.GetDirectoryName(dir.TrimEnd("/"c))
        End While
        Return dir
    End Function

    Friend Function NewFolder() As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>
    ''' Shows Form1, as the program starts it, in a new current directory.
    ''' </summary>
    Friend Function ShowWizard() As Form1
        Dim dir As String = NewFolder()
        IO.File.Copy(IO.Path.Combine(Root, "src", "readme.txt"), IO.Path.Combine(dir, "readme.txt"))
        Process.Start(IO.Path.Combine(Root, "stubs", "make-rettemp"), dir).WaitForExit()
        IO.Directory.SetCurrentDirectory(dir)
        Dim wizard As New Form1
        wizard.Show()
        Return wizard
    End Function

    ''' <summary>
    ''' Picks a drive as the user would: the folder is listed in cboDrive and selected.
    ''' </summary>
    Friend Sub SelectDrive(ByVal wizard As Form1, ByVal drive As String)
        wizard.cboDrive.SelectedIndex = wizard.cboDrive.Items.Add(drive)
    End Sub

    ''' <summary>
    ''' Hands the modal dialog that opens next to act, which must close it.
    ''' </summary>
    Friend Sub WhenShown(ByVal act As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Visible And Not TypeOf f Is Form1 Then
                                           timer.Dispose()
                                           act(f)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub
End Module
