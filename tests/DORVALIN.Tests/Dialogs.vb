' Test helper: answers the modal dialogs (MsgBox, file dialogs, the program's own modal forms) that a handler opens,
' in the order given, and keeps the text of each message box shown.
Imports System.Reflection

Public Class Dialogs
	Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

	Private ReadOnly answers As New Queue(Of Object)
	Private ReadOnly seen As New HashSet(Of Form)
	''' <summary>The text of each message box, in order.</summary>
	Public ReadOnly Messages As New List(Of String)

	''' <summary>
	''' Runs action; each modal dialog it opens takes the next answer: a DialogResult for a message box
	''' (default OK), a file name (String) for a file dialog (Nothing cancels it), or an Action(Of Form) for one of the
	''' program's forms (which must close it).
	''' </summary>
	Public Shared Function Run(ByVal action As Action, ByVal ParamArray answers() As Object) As Dialogs
		Dim d As New Dialogs
		For Each a In answers
			d.answers.Enqueue(a)
		Next
		Dim t As New Timer With {.Interval = 50}
		For Each f As Form In Application.OpenForms
			d.seen.Add(f)
		Next
		AddHandler t.Tick, AddressOf d.Answer
		t.Start()
		Try
			action()
		Finally
			t.Stop()
			t.Dispose()
		End Try
		Return d
	End Function

	Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
		For Each f As Form In New ArrayList(Application.OpenForms)
			If seen.Contains(f) OrElse Not f.Visible OrElse Not f.Modal Then Continue For
			seen.Add(f)
			Dim a As Object = If(answers.Count > 0, answers.Dequeue(), Nothing)
			Dim field As FieldInfo = f.GetType().GetField("msgbox_text", Hidden)
			If field IsNot Nothing Then
				Messages.Add(CStr(field.GetValue(f)))
				f.DialogResult = If(TypeOf a Is DialogResult, CType(a, DialogResult), DialogResult.OK)
			ElseIf f.GetType().Name = "DialogForm" Then
				Dim owner As Object = f.GetType().GetField("owner", Hidden).GetValue(f)
				If TypeOf owner Is FileDialog AndAlso TypeOf a Is String Then
					CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(owner), ComboBox).Text = CStr(a)
					' Clicked once this tick is over, so a message box it opens (e.g. "overwrite?") gets answered too.
					f.BeginInvoke(New MethodInvoker(AddressOf CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(owner), Button).PerformClick))
				Else
					f.DialogResult = DialogResult.Cancel
				End If
			ElseIf TypeOf a Is Action(Of Form) Then
				CType(a, Action(Of Form))(f)
			Else
				f.Close()
			End If
			Exit For
		Next
	End Sub
End Class
