''' <summary>
''' キー・マウスの監視。アプリケーションに届くメッセージを IMessageFilter で受け取る。
''' </summary>
Friend Class MyKeyMouseHook
    Implements IMessageFilter

    Public Event KeyUp(ByVal sender As Object, ByVal e As MyHookEventArgs)
    Public Event MouseWheel(ByVal sender As Object, ByVal e As MyHookEventArgs)
    Public Event MouseMove(ByVal sender As Object, ByVal e As MyHookEventArgs)

    Public AllowWheel As Boolean    'ホイールを取り込むか

    Public Sub New()
        ' Registering in the constructor starts filtering at once; PreFilterMessage then sees
        ' messages dispatched through the application's message loop.
        Application.AddMessageFilter(Me)
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Select Case m.Msg
            ' For key-up, WParam carries the virtual-key code, which becomes vkCode.
            Case &H101  'WM_KEYUP
                RaiseEvent KeyUp(Me, New MyHookEventArgs(m.WParam.ToInt32, 0))
            Case &H200  'WM_MOUSEMOVE
                RaiseEvent MouseMove(Me, New MyHookEventArgs(0, 0))
            ' The shift left by 32 then right by 48 keeps bits 16 to 31 with their sign, so a
            ' WParam of &HFF880000 gives a delta of -120.
            Case &H20A  'WM_MOUSEWHEEL
                ' 取り込んだホイールは下のコントロールへ渡さない
                If AllowWheel Then
                    ' 回転量は WParam の上位ワード（符号付き）
                    RaiseEvent MouseWheel(Me, New MyHookEventArgs(0, CInt(m.WParam.ToInt64 << 32 >> 48)))
                    Return True
                End If
        End Select
        ' Key-up, mouse-move and any wheel message not taken go on to their target controls.
        Return False
    End Function
End Class

Friend Class MyHookEventArgs
    Inherits EventArgs

    Public vkCode As Integer    '仮想キーコード
    Public delta As Integer     'ホイールの回転量
    Public point As Point       'マウスの位置（スクリーン座標）

    Public Sub New(ByVal vkCode As Integer, ByVal delta As Integer)
        Me.vkCode = vkCode
        Me.delta = delta
        ' The point comes from the current cursor position, not from the message, so every event
        ' gets screen coordinates.
        Me.point = Control.MousePosition
    End Sub
End Class
