Imports System.Threading

' Drives the program's forms in the tests: each test runs on a thread of its own, as the
' program's UI thread, so that it gets its own default instances (My.Forms).
Module UI

	ReadOnly Property フォーム As obvatra.My.MyProject.MyForms
		Get
			Return obvatra.My.MyProject.Forms
		End Get
	End Property

	Sub 実行(ByVal 本体 As Action)
		Dim 例外 As Exception = Nothing
		Dim t As New Thread(Sub()
								AddHandler Application.ThreadException, Sub(s, e) 例外 = If(例外, e.Exception)
								Try
									本体()
								Catch ex As Exception
									例外 = If(例外, ex)
								Finally
									For Each f In Application.OpenForms.Cast(Of Form).ToList()
										f.Dispose()
									Next
								End Try
							End Sub)
		t.IsBackground = True
		t.SetApartmentState(ApartmentState.STA)
		t.Start()
		If Not t.Join(60000) Then Throw New TimeoutException("the forms did not finish")
		If 例外 IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(例外).Throw()
	End Sub

	' Answers the next modal dialog that opens (a form, MsgBox or InputBox) with the action.
	Sub 応答(ByVal 操作 As Action(Of Form), Optional ByVal 対象 As Func(Of Form, Boolean) = Nothing)
		Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
		AddHandler tm.Tick, Sub()
								Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso (対象 Is Nothing OrElse 対象(x)))
								If f IsNot Nothing Then
									tm.Dispose()
									操作(f)
								End If
							End Sub
		tm.Start()
	End Sub

	' Opens the main window as a trial user does, with the settings file of the folder; gives the
	' dialog that the licence check showed, after the action (if any) on it.
	Function メイン画面を開く(ByVal dir As String, Optional ByVal 試用の前に As Action(Of obvatra.Frm_登録) = Nothing) As Form
		ChDir(dir)
		Dim 登録画面 As Form = Nothing
		UI.応答(Sub(f)
					登録画面 = f
					試用の前に?.Invoke(CType(f, obvatra.Frm_登録))
					CType(f, obvatra.Frm_登録).Command1.PerformClick()
				End Sub)
		Dim 読込済み = False
		AddHandler フォーム.Frm_Main.Load, Sub() 読込済み = True
		フォーム.Frm_Main.Show()
		UI.待つ(Function() 読込済み)
		Return 登録画面
	End Function

	' Lets the forms handle their events until the condition holds.
	Sub 待つ(ByVal 条件 As Func(Of Boolean))
		Dim sw = Stopwatch.StartNew()
		Do Until 条件() OrElse sw.ElapsedMilliseconds > 10000
			Application.DoEvents()
			Thread.Sleep(20)
		Loop
	End Sub

	' A click of the mouse on the control.
	Sub クリック(ByVal c As Control)
		GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
	End Sub

	' The text of a MsgBox form: its labels and what it draws itself.
	Function 文言(ByVal f As Form) As String
		Return String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & " " & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f))
	End Function

	Function 一時フォルダ() As String
		Dim d = Path.Combine(Path.GetTempPath(), "obvatra-" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(d)
		Return d
	End Function

End Module
