Imports Light.My

Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWithTheNewTabPage()
        Ui.Run(Sub()
                   MyProject.Forms.MainBrowser.Show()
                   Dim pages = MyProject.Forms.MainBrowser.WebPages
                   Assert.Equal(1, pages.Pages.Count)
                   Assert.Equal("New Tab", pages.SelectedPage.Text)
                   Assert.Equal(Light.My.Resources.NGTab, CType(pages.SelectedPage.Controls(0), WebKit.WebKitBrowser).DocumentText)
               End Sub)
    End Sub
End Class
