''' <summary>
''' Registration form for entering a license key. The entered key is compared with a fixed value. On
''' a match, the key is saved to the LICENSE/KEY entry of INIFile through Y_SetINIValue, the 登録済み
''' flag is set, and control returns to Frm_Main. Closing without a match also returns to Frm_Main
''' and leaves the flag unchanged.
''' </summary>
Friend Class Frm_登録
    Inherits System.Windows.Forms.Form
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Frm_Main.Show()

        Me.Close()

    End Sub
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim WorkStr As String

        If Text1.Text.Trim = "YOUR_LICENSE_KEY" Then
            WorkStr = Y_SetINIValue("LICENSE", "KEY", Text1.Text, INIFile)
            MsgBox("登録されました" & vbCr & "ありがとうございました", MsgBoxStyle.Information)

            登録済み = True

            ' Calls the Command1 handler directly so that a successful registration leaves by the
            ' same path as the close button: Frm_Main is shown first, then this form closes.
            Command1_Click(Command1, New System.EventArgs())
        Else
            MsgBox("ライセンスキーが違います", MsgBoxStyle.Critical)
            ' Puts the cursor back in the key box so the user can retype at once.
            Text1.Focus()
        End If

    End Sub
    Private Sub Frm_登録_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Lbl_MSG.Text = _
        "このソフトは　シェアウェア　です。" & vbCr & _
        "試用期間中も機能制限はありませんので" & vbCr & _
        "十分動作確認された後、継続して使用される場合のみ" & vbCr & _
        "送金してください。" & vbCr & _
        "送金方法については付属のファイルをお読みください。"
        Lbl_MSG2.Text = _
        "送金された方は、ライセンスキーを入力してください。" & vbCr & _
        "以後、このメッセージは表示されなくなります。"
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Asks the shell to open the registration web page; the return value is discarded.
        Call ShellExecute(Me.Handle.ToInt32, vbNullChar, "https://sw.vector.co.jp/swreg/step1.reserve?srno=YOUR_PRODUCT_ID", "open", vbNullChar, 5)
    End Sub
End Class
