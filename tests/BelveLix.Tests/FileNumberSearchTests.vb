Imports System.Reflection
Imports BelveLix

''' <summary>
''' FrmMain's file-number box: Enter in it runs the search (its KeyDown), then focus moves on.
''' </summary>
Public Class FileNumberSearchTests

    ''' <summary>
    ''' A key pressed in the focused window, routed as the message loop does: the controls' key
    ''' preprocessing (ProcessCmdKey, IsInputKey, ProcessDialogKey up the parents), then, if none
    ''' took it, the window itself (posted through Mono's XplatUI and dispatched by DoEvents).
    ''' </summary>
    Private Shared Sub PressKey(ByVal form As Form, ByVal key As Keys)
        Dim focused As Control = form
        Do While focused.Controls.Cast(Of Control).Any(Function(c) c.ContainsFocus)
            focused = focused.Controls.Cast(Of Control).First(Function(c) c.ContainsFocus)
        Loop
        Dim keyDown = Message.Create(focused.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        If focused.PreProcessControlMessage(keyDown) = PreProcessControlState.MessageProcessed Then Return
        Dim xplatUI = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim msg = [Enum].ToObject(GetType(Form).Assembly.GetType("System.Windows.Forms.Msg"), keyDown.Msg)
        xplatUI.GetMethod("PostMessage", BindingFlags.NonPublic Or BindingFlags.Static, Nothing, {GetType(IntPtr), msg.GetType(), GetType(IntPtr), GetType(IntPtr)}, Nothing).Invoke(Nothing, {focused.Handle, msg, keyDown.WParam, keyDown.LParam})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub EnterInTheFileNumberBoxFindsThePropertyAndListsItsItems()
        OnUi(Sub()
                 Dim main As New FrmMainV2
                 main.Show()
                 SetAccount(main, 1, "127.0.0.1", Terminal, "Parsian")
                 Dim screen = Open(Of FrmMain)(main, "BtnMain")
                 Dim txtPreCode As DevExpress.XtraEditors.TextEdit = Find(Find(screen, "GroupControl1"), "txtPreCode")
                 txtPreCode.Focus()
                 txtPreCode.Text = "5502"
                 PressKey(screen, Keys.Enter)
                 Assert.Equal("مریم احمدی", Find(screen, "txtFullName").Text)
                 Assert.Equal("شناسه" & vbCrLf & "120,000", Find(screen, "S_9_0").Text)
                 Assert.True(Find(screen, "S_9_0").Enabled)
                 Assert.True(Find(Find(screen, "Uinid1"), "txtPreCode").Focused)
             End Sub)
    End Sub
End Class
