''' <summary>
''' Lets the user choose a show key and a hide key, each optionally combined with Alt and Ctrl, and
''' registers them as global hotkeys through two clHideWindow instances bound to this form's handle.
''' When a hotkey fires, WndProc matches its id against each instance and shows or hides the window
''' held in hwnd. OK and Apply read the combo boxes and checkboxes through getall before registering
''' again, while the default button goes back to Home and End with no modifiers. Cancelling the
''' close prompt keeps the form open; once it does close, both hotkeys are unregistered.
''' </summary>
Public Class form_hidewindow
    Private sw As New clHideWindow '显示的类
    Private hw As New clHideWindow '隐藏的类
    Public hwnd As Integer '需要隐藏和显示窗体的句柄，窗体隐藏时不能获取，所以先让对象先获取
    ''' <summary>
    ''' Home and End match the starting texts of ks and kh.
    ''' </summary>
    Private KeyShow As Integer = Keys.Home
    Private KeyHide As Integer = Keys.End

    ''' <summary>
    ''' Modifier flags passed to ReSetHotKey. The CheckedChanged handlers keep them in step with the
    ''' checkboxes, and getall reads them again, so registration always uses the current checkbox
    ''' state.
    ''' </summary>
    Private ALTSHOW As Boolean = False
    Private CTRLSHOW As Boolean = False
    Private ALTHIDE As Boolean = False
    Private CTRLHIDE As Boolean = False

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' WParam holds the id of the hotkey that fired, and this form gets it because ReSetHotKey
        ' is given Me.Handle.
        If (m.Msg = clHideWindow.WM_HOTKEY) Then
            ' A hotkey id that belongs to neither instance does nothing here, and the message
            ' still goes on to the base class below.
            Select Case m.WParam
                Case sw.m_HotKeyID
                    showwindow(hwnd)
                Case hw.m_HotKeyID
                    hidewindow(hwnd)
                Case Else

            End Select
        End If
        ' Every message, WM_HOTKEY included, goes on to the base form so its normal handling is
        ' kept.
        MyBase.WndProc(m)
    End Sub

    '隐藏指定窗体
    Public Sub hidewindow(ByVal hwnd As Integer)
        Dim cl As New Clwin() '创建一个操作窗体的类
        ' Any exception from SetWindowPlacementmenu is caught and dropped, so a hotkey press never
        ' raises an error out of WndProc.
        Try
            cl.SetWindowPlacementmenu(hwnd, Clwin.enumplacement.SW_HIDE)
        Catch ex As Exception

        End Try
    End Sub
    '显示指定窗体
    Public Sub showwindow(ByVal hwnd As Integer)
        Dim cl As New Clwin()
        ' Same handling as hidewindow: a failure to show the window is caught and dropped.
        Try
            cl.SetWindowPlacementmenu(hwnd, Clwin.enumplacement.SW_SHOW)
        Catch ex As Exception

        End Try
    End Sub

    '默认按钮
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        KeyShow = Keys.Home
        KeyHide = Keys.End
        ALTSHOW = False
        CTRLSHOW = False
        ALTHIDE = False
        CTRLHIDE = False
        ' Unchecking the boxes also fires their CheckedChanged handlers, which write False again,
        ' so the flags and the boxes stay the same.
        RALTSHOW.Checked = False
        RCTRLSHOW.Checked = False
        RALTHIDE.Checked = False
        RCTRLHIDE.Checked = False
        Try
            ' Show is registered before hide. Both use Me.Handle so WM_HOTKEY reaches WndProc on
            ' this form. If the first call throws, the second is skipped and the form stays
            ' visible.
            sw.ReSetHotKey(Me.Handle, KeyShow, ALTSHOW, CTRLSHOW, False, False) '将句柄传递到显示的类的ReSetHotKey方法 重新设置热键
            hw.ReSetHotKey(Me.Handle, KeyHide, ALTHIDE, CTRLHIDE, False, False) '将句柄传递到隐藏的类的ReSetHotKey方法 重新设置热键
            ' Hiding rather than closing keeps the form and its handle alive. Closing would run
            ' FormClosed and unregister both hotkeys.
            Me.Hide()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub RALTSHOW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RALTSHOW.CheckedChanged
        ALTSHOW = RALTSHOW.Checked
    End Sub

    Private Sub RCTRLSHOW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RCTRLSHOW.CheckedChanged
        CTRLSHOW = RCTRLSHOW.Checked
    End Sub

    Private Sub RALTHIDE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RALTHIDE.CheckedChanged
        ALTHIDE = RALTHIDE.Checked
    End Sub

    Private Sub RCTRLHIDE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RCTRLHIDE.CheckedChanged
        CTRLHIDE = RCTRLHIDE.Checked
    End Sub

    Private Sub form_hidewindow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs only when the close was confirmed, because a cancelled FormClosing never reaches
        ' FormClosed.
        sw.DisposeHotkey() '调用类的取消热键注册的方法
        hw.DisposeHotkey()
    End Sub

    Private Sub form_hidewindow_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim result As MsgBoxResult
        result = MsgBox("确定不执行一键隐藏窗体操作嘛", MsgBoxStyle.OkCancel)
        If result = MsgBoxResult.Cancel Then '如果点击确定按钮，对话框的返回值将是 'result = vbOK' ，否则，用户点击取消。
            ' Keeping the form open leaves both hotkeys registered and working.
            e.Cancel = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click  '确定
        Try
            getall() '调用获取热键是否启用的函数 和获取是什么热键
            sw.ReSetHotKey(Me.Handle, KeyShow, ALTSHOW, CTRLSHOW, False, False) '将句柄传递到显示的类的ReSetHotKey方法 重新设置热键
            hw.ReSetHotKey(Me.Handle, KeyHide, ALTHIDE, CTRLHIDE, False, False) '将句柄传递到隐藏的类的ReSetHotKey方法 重新设置热键
            Me.Hide()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does the same as OK but keeps the form visible and has no Try, so an exception from
    ''' ReSetHotKey is not caught here.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click   '应用
        getall() '调用获取热键是否启用的函数 和获取是什么热键
        sw.ReSetHotKey(Me.Handle, KeyShow, ALTSHOW, CTRLSHOW, False, False) '将句柄传递到显示的类的ReSetHotKey方法 重新设置热键
        hw.ReSetHotKey(Me.Handle, KeyHide, ALTHIDE, CTRLHIDE, False, False) '将句柄传递到隐藏的类的ReSetHotKey方法 重新设置热键

    End Sub
    '获取alt热键是否被选中
    Private Sub getaltshow()
        ' Gives the same result as RALTSHOW_CheckedChanged. It is called again so getall reads
        ' every control fresh before registering.
        If RALTSHOW.Checked Then
            ALTSHOW = True
        Else
            ALTSHOW = False
        End If
    End Sub

    '获取ctrl热键是否被选中
    Private Sub getctrlshow()
        If RCTRLSHOW.Checked Then
            CTRLSHOW = True
        Else
            CTRLSHOW = False
        End If
    End Sub

    '获取alt隐藏热键是否被选中
    Private Sub getalthide()
        If RALTHIDE.Checked Then
            ALTHIDE = True
        Else
            ALTHIDE = False
        End If
    End Sub

    '获取ctrl隐藏热键是否被选中
    Private Sub getctrlhide()
        If RCTRLHIDE.Checked Then
            CTRLHIDE = True
        Else
            CTRLHIDE = False
        End If
    End Sub

    '确定 或应用按钮的事件   获取全部状态
    Private Sub getall()
        ' Each call copies one control into one field, so the order has no effect on the result.
        getkeyhide()
        getkeyshow()
        getctrlhide()
        getalthide()
        getctrlshow()
        getaltshow()
    End Sub
 
    '获取热键是什么
    Private Sub getkeyhide()
        ' The combo accepts typed text, so anything not in the list falls back to End.
        Select Case kh.Text
            ' For example, choosing "Page Down" gives Keys.PageDown, and empty or typed text such
            ' as "Esc" gives Keys.End.
            Case "Home"
                KeyHide = Keys.Home
            Case "End"
                KeyHide = Keys.End
            Case "Page Up"
                KeyHide = Keys.PageUp
            Case "Page Down"
                KeyHide = Keys.PageDown
            Case "F1"
                KeyHide = Keys.F1
            Case "F2"
                KeyHide = Keys.F2
            Case "F3"
                KeyHide = Keys.F3
            Case "F4"
                KeyHide = Keys.F4
            Case "F5"
                KeyHide = Keys.F5
            Case "F6"
                KeyHide = Keys.F6
            Case "F7"
                KeyHide = Keys.F7
            Case "F8"
                KeyHide = Keys.F8
            Case "F9"
                KeyHide = Keys.F9
            Case "F10"
                KeyHide = Keys.F10
            Case "F11"
                KeyHide = Keys.F11
            Case "F12"
                KeyHide = Keys.F12
            Case Else
                KeyHide = Keys.End

        End Select
    End Sub

    Private Sub getkeyshow()
        ' Same mapping as getkeyhide, but unknown text falls back to Home.
        Select Case ks.Text
            Case "Home"
                KeyShow = Keys.Home
            Case "End"
                KeyShow = Keys.End
            Case "Page Up"
                KeyShow = Keys.PageUp
            Case "Page Down"
                KeyShow = Keys.PageDown
            Case "F1"
                KeyShow = Keys.F1
            Case "F2"
                KeyShow = Keys.F2
            Case "F3"
                KeyShow = Keys.F3
            Case "F4"
                KeyShow = Keys.F4
            Case "F5"
                KeyShow = Keys.F5
            Case "F6"
                KeyShow = Keys.F6
            Case "F7"
                KeyShow = Keys.F7
            Case "F8"
                KeyShow = Keys.F8
            Case "F9"
                KeyShow = Keys.F9
            Case "F10"
                KeyShow = Keys.F10
            Case "F11"
                KeyShow = Keys.F11
            Case "F12"
                KeyShow = Keys.F12
            Case Else
                ' A blank or unlisted entry in ks gives Home, the same key the default button
                ' sets.
                KeyShow = Keys.Home

        End Select
    End Sub
End Class
