''' <summary>
''' Opens the main window with no saved options and checks that it has six tabs, that its labels are
''' filled from the assembly's attributes, and that the form and both tray icons have icons.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensWithSixTabsAndTheAssemblyInfo()
        ClearOptions()
        Using form As TelroRex.frmMain = OpenMain()
            Assert.Equal(6, form.tabMain.TabPages.Count)
            Assert.Equal("TelroRex", form.LabelProductName.Text)
            Assert.Equal("Version 1.0.0.0", form.LabelVersion.Text)
            Assert.Equal("Sample Co.", form.LabelCompanyName.Text)
            Assert.Contains("Sample Co.", form.LabelCopyright.Text)
            Assert.NotNull(form.Icon)
            Assert.NotNull(form.OnlineTray.Icon)
            Assert.NotNull(form.OfflineTray.Icon)
        End Using
    End Sub
End Class
