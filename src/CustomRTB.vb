''' <summary>
''' Custom RichTextBox with WndProc override for VScroll event detection
''' </summary>
Public Class CustomRTB
    Inherits RichTextBox

    Public Delegate Sub vScrollEventHandler(message As Message)
    ''' <summary>
    ''' Event that fires when the RichTextBox is scrolled vertically.
    ''' </summary>
    Public Event vScroll As vScrollEventHandler

    Public Const WM_VSCROLL As Integer = &H115
    ''' <summary>
    ''' Override of WndProc to provide the ability to raise the vScroll event
    ''' </summary>
    ''' <param name="msg"></param>
    Protected Overrides Sub WndProc(ByRef msg As Message)
        ' Raised before the base handles the message, so handlers see the scroll position from
        ' before this scroll.
        If msg.Msg = WM_VSCROLL Then
            RaiseEvent vScroll(msg)
        End If
        MyBase.WndProc(msg)
    End Sub

    ''' <summary>
    ''' Routes the protected WndProc sub to a public function
    ''' </summary>
    ''' <param name="msg"></param>
    Public Sub PubWndProc(ByRef msg As Message)
        ' Goes straight to the base handler, so messages sent this way never raise vScroll.
        MyBase.WndProc(msg)
    End Sub
End Class
