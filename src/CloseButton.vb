' Hands a form's handle, as Int32, to two chained APILIB calls.
Imports System.Windows.Forms

Public Class CloseButton
	Public Shared Sub Disable(ByVal form As Form)
		APILIB.EnableMenuItem(APILIB.GetSystemMenu(form.Handle.ToInt32, 0), &HF060, 1)
	End Sub
End Class
