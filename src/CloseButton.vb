Imports System.Windows.Forms

''' <summary>
''' Greys out the Close command on the given window's system menu.
''' </summary>
Public Class CloseButton
	Public Shared Sub Disable(ByVal form As Form)
		' &HF060 is SC_CLOSE and flag 1 greys it; passing 0 fetches the menu for change rather
		' than resetting it.
		Select Case APILIB.EnableMenuItem(APILIB.GetSystemMenu(form.Handle.ToInt32, 0), &HF060, 1)
			Case 0
			Case 1
			Case -1
		End Select
	End Sub
End Class
