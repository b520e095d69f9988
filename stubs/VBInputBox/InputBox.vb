' Stand-in for InputBox of Mono's Visual Basic run-time library, whose dialog cuts a prompt after
' four lines (the trial password of Frm_検索 is on the sixth). In the global namespace, so the
' program's calls find it before Microsoft.VisualBasic.Interaction.InputBox.
Imports System.Drawing
Imports System.Windows.Forms

Public Module 入力ボックス

    Public Function InputBox(ByVal Prompt As String, Optional ByVal Title As String = "") As String
        Using frm As New Form, lbl As New Label, txt As New TextBox, cmdOK As New Button, cmdCancel As New Button
            Dim 高さ As Integer = TextRenderer.MeasureText(Prompt, frm.Font, New Size(300, 0), TextFormatFlags.WordBreak).Height
            lbl.SetBounds(9, 9, 300, 高さ)
            lbl.Text = Prompt
            txt.SetBounds(9, 高さ + 18, 380, 20)
            cmdOK.SetBounds(314, 9, 75, 23)
            cmdOK.Text = "OK"
            cmdOK.DialogResult = DialogResult.OK
            cmdCancel.SetBounds(314, 38, 75, 23)
            cmdCancel.Text = "キャンセル"
            cmdCancel.DialogResult = DialogResult.Cancel
            frm.Text = Title
            frm.FormBorderStyle = FormBorderStyle.FixedDialog
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.MinimizeBox = False
            frm.MaximizeBox = False
            frm.AcceptButton = cmdOK
            frm.CancelButton = cmdCancel
            frm.ClientSize = New Size(398, 高さ + 47)
            frm.Controls.AddRange(New Control() {lbl, txt, cmdOK, cmdCancel})
            If frm.ShowDialog() = DialogResult.OK Then Return txt.Text
            Return ""
        End Using
    End Function

End Module
