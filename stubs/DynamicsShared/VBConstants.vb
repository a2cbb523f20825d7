' Stand-in for the maker's shared library: see UserControlBase.vb.

Public Module VBConstants
    ''' <summary>Sets the caption of the window whose handle is given.</summary>
    Public Sub SetWindowText(ByVal hWnd As Integer, ByVal text As String)
        Dim window As Control = Control.FromHandle(New IntPtr(hWnd))
        If window IsNot Nothing Then window.Text = text
    End Sub
End Module
