''' <summary>
''' Copies the nine shared move destinations strファイル移動先(1 to 9) into Txt_移動先1 to Txt_移動先9 on load,
''' and copies the delete-confirm flag into Chk_削除確認. The text boxes are looked up by built name, so
''' each number from 1 to 9 needs its control. OK writes the trimmed texts and the flag back into
''' the shared values. Cancel only closes, so the shared values change only on OK.
''' </summary>
Friend Class Frm_ファイル移動の設定
	Inherits System.Windows.Forms.Form

	Private Sub Frm_ファイル移動の設定_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Short
		For i = 1 To 9
			Me.Controls("Txt_移動先" & i).Text = strファイル移動先(i)
		Next
		Chk_削除確認.Checked = bln削除確認
	End Sub

	Private Sub Cmd_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_OK.Click
		Dim i As Short
		For i = 1 To 9
			strファイル移動先(i) = Trim(Me.Controls("Txt_移動先" & i).Text)
		Next
		bln削除確認 = Chk_削除確認.Checked
		Me.Close()
	End Sub

	Private Sub Cmd_キャンセル_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_キャンセル.Click
		Me.Close()
	End Sub
End Class
