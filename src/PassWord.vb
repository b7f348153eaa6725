' A password entry form; pressing Enter in the box sends the typed text to ChageMode listeners,
' then clears the box and closes the form.
Imports System.Windows.Forms
Public Class PassWord

    Dim TxtLim As New Text_Limit
    Public Shadows Event ChageMode(UserPassWord As String)
    Public ControlWindow As CtrWindow
    Enum CtrWindow
        LM
        DD
    End Enum
    Private Sub Txt_Password_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Password.KeyPress
        If e.KeyChar = Chr(13) Then
            Select Case ControlWindow
                Case CtrWindow.LM
                    RaiseEvent ChageMode(Txt_Password.Text)

                Case CtrWindow.DD
                    RaiseEvent ChageMode(Txt_Password.Text)

                ' This is reached only if ControlWindow holds a value other than LM or DD; the
                ' text then stays and the form stays open.
                Case Else
                    Exit Sub
            End Select
            ' Event handlers run before RaiseEvent returns, so listeners have read the text before
            ' it is cleared.
            Me.Txt_Password.Text = ""
            Me.Close()
        End If
    End Sub
End Class
