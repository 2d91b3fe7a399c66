Imports Xunit

Public Class StartTests
    ' The program's My application sets MainForm to the default instance of frmMain; the test
    ' takes the same instance, so InitializeComponent runs with the form's own resources.
    <Fact>
    Public Sub MainFormOpensWithLoginFieldsAndButtons()
        Dim form As PelnoLia.frmMain = Global.PelnoLia.My.MyProject.Forms.frmMain
        Try
            Assert.Equal("PelnoLia", form.Text)
            Assert.NotNull(form.Icon)
            Assert.Equal("Login Information", form.GroupBox1.Text)
            Assert.Equal("A999", form.txtUserID.Text)
            Assert.Equal("Download Users", form.btnUsersDown.Text)
            Assert.Equal("Upload Users", form.btnUsersUp.Text)
            Assert.True(form.chkHeader.Checked)
            Assert.False(form.btnCancelUp.Visible)
        Finally
            form.Dispose()
        End Try
    End Sub
End Class
