''' <summary>
''' Shows the application's title and a "Ver" label made of the major and minor version numbers when
''' the form loads, and closes the form on OK.
''' </summary>
Friend Class Frm_AboutBox
	Inherits System.Windows.Forms.Form

	Private Sub Frm_AboutBox_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Lbl_タイトル.Text = My.Application.Info.Title
		Lbl_バージョン.Text = "Ver" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
	End Sub

	Private Sub Cmd_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_OK.Click
		Me.Close()
	End Sub
End Class
