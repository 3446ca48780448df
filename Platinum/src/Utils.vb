''' <summary>
''' Sets or appends a control's text from any thread: when the control needs invoking, the change is
''' queued asynchronously through the owner's BeginInvoke, otherwise it is applied directly. Nothing
''' happens if either the control or the owner is Nothing, and append decides between concatenating
''' and replacing.
''' </summary>
Public Class Utils
    Private Delegate Sub AddTextDelegate(ByVal ctrl As Control, ByVal txt As String)
    Private Delegate Sub UpdateTextDelegate()
    Private Shared Sub AddText(ctrl As Control, txt As String)
        If Not ctrl Is Nothing Then
            ctrl.Text += txt
        End If
    End Sub
    Public Shared Sub UpdateControlText(ByVal ctrl As Control, ByRef owner As Control, ByVal txt As String, Optional ByVal append As Boolean = False)
        If Not (ctrl Is Nothing Or owner Is Nothing) Then
            If ctrl.InvokeRequired Then
                If append Then
                    owner.BeginInvoke(New AddTextDelegate(AddressOf AddText), ctrl, txt)
                Else
                    owner.BeginInvoke(New UpdateTextDelegate(Sub() ctrl.Text = txt))
                End If
            Else
                If append Then
                    ctrl.Text += txt
                Else
                    ctrl.Text = txt
                End If
            End If
        End If
    End Sub
End Class
