''' <summary>
''' Checks Form1 as it opens: the readme text, the version and web labels, and the single
''' introduction tab. It also checks the Fonts window and the About box that its buttons show.
''' </summary>
Public Class WizardTests

    <Fact>
    Public Sub OpensOnIntroductionWithReadmeVersionAndWeb()
        Using wizard As Form1 = ShowWizard()
            Assert.Equal(IO.File.ReadAllText("readme.txt"), wizard.txtReadme.Text)
            Assert.Equal("Version:Beta", wizard.lblVer.Text)
            Assert.Equal("http://localhost", wizard.lblWeb.Text)
            Assert.Equal(1, wizard.tbWiz.TabPages.Count)
            Assert.Same(wizard.tbIntro, wizard.tbWiz.TabPages(0))
        End Using
    End Sub

    <Fact>
    Public Sub FontsButtonShowsFontsWindow()
        Using wizard As Form1 = ShowWizard()
            wizard.btnNext.PerformClick()
            wizard.btnFonts.PerformClick()
            Dim window As fonts = Application.OpenForms.OfType(Of fonts)().Single()
            Assert.True(window.Visible)
            Assert.Equal("Fonts", window.Text)
            window.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AboutButtonShowsProductAndVersionAndOkClosesIt()
        Using wizard As Form1 = ShowWizard()
            Dim about As AboutBox = Nothing
            Dim title As String = Nothing, product As String = Nothing, version As String = Nothing
            WhenShown(Sub(box)
                          about = box
                          title = about.Text
                          product = about.LabelProductName.Text
                          version = about.LabelVersion.Text
                          about.OKButton.PerformClick()
                      End Sub)
            ' WhenShown records the About box's title and labels, then clicks OK so that this
            ' click returns.
            wizard.Button1.PerformClick()
            Assert.Equal("About Retroplay USB Installer", title)
            Assert.Equal("Retroplay USB Installer", product)
            ' The expected version is read from Form1's assembly, so it follows any version
            ' change.
            Assert.Equal("Version " & GetType(Form1).Assembly.GetName().Version.ToString, version)
            Assert.False(about.Visible)
        End Using
    End Sub

End Class
