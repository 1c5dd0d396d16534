''' <summary>
''' A user control around the button editor TxtCodeplan that collects a value, typed or entered on
''' an on-screen digit pad, and reports it through FinialValue, while other keystrokes and clicks
''' raise UserClick. Buttons(0) checks and submits the value, and Buttons(1) shows the docked
''' DigiPad panel. The pad's search key hides that panel again before submitting. The two
''' Show*Button properties assume the editor has at least two buttons.
''' </summary>
Public Class UISearchCodePlan

    Public Event FinialValue(ByVal PCodePlan As String)
    Public Event UserClick()
    Public Sub SetEnabled(ByVal pval As Boolean)
        Me.TxtCodeplan.Enabled = pval
        If Not pval Then
            TxtCodeplan.BackColor = Color.FromArgb(211, 222, 229)
        Else
            TxtCodeplan.BackColor = Color.FromArgb(255, 255, 128)
        End If

    End Sub

    Private _SearchBtn As Boolean = True
    Public Property ShowSearchButton() As Boolean
        Get
            Return _SearchBtn
        End Get
        Set(ByVal value As Boolean)
            _SearchBtn = value
            TxtCodeplan.Properties.Buttons(0).Visible = _SearchBtn
        End Set
    End Property

    Private _DigitPad As Boolean = True
    Public Property ShowDigitPadButton() As Boolean
        Get
            Return _DigitPad
        End Get
        Set(ByVal value As Boolean)
            _DigitPad = value
            TxtCodeplan.Properties.Buttons(1).Visible = _DigitPad
        End Set
    End Property
    ''' <summary>
    ''' The getter strips commas, so "1,250" returns "1250", but FinialValue receives the trimmed
    ''' text with its commas kept. The setter also stores the value in _Txt.
    ''' </summary>
    Public Property ChargeValue() As String
        Get
            Return TxtCodeplan.Text.Replace(",", "")
        End Get
        Set(ByVal value As String)
            _Txt = value
            TxtCodeplan.Text = _Txt
        End Set
    End Property


    Private _Txt As String

    Private Sub TxtCodeplan_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TxtCodeplan.ButtonClick
        If e.Button.Index = 0 Then
            ' Blank or "0" text is refused with a warning. Enter in KeyDown submits without this
            ' check, and the pad's search key rejects only blank text.
            If Me.TxtCodeplan.Text.Trim = "" Or TxtCodeplan.Text.Trim = "0" Then
                MsgBox("لطفا مبلغ را وارد كنيد", MsgBoxStyle.Exclamation, "توجه")
                Return
            End If
            RaiseEvent FinialValue(TxtCodeplan.Text.Trim)
        Else
            DigiPad.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
        End If
    End Sub

    Private Sub UiKeyPad1_DigitClick(ByVal Pval As String) Handles UiKeyPad1.DigitClick
        ' The pad sends an empty digit to clear the field. Any other digit is appended to the
        ' trimmed text.
        If Pval = "" Then
            TxtCodeplan.Text = ""
        Else
            TxtCodeplan.Text = TxtCodeplan.Text.Trim & Pval
        End If
    End Sub

    Private Sub UiKeyPad1_PadSearchClick() Handles UiKeyPad1.PadSearchClick
        If Me.TxtCodeplan.Text.Trim = "" Then
            MsgBox("لطفا مبلغ را وارد كنيد", MsgBoxStyle.Exclamation, "توجه")
        Else
            DigiPad.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
            RaiseEvent FinialValue(TxtCodeplan.Text.Trim)
        End If
    End Sub

    Private Sub TxtCodeplan_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCodeplan.KeyDown
        If e.KeyCode = Keys.Enter Then
            RaiseEvent FinialValue(TxtCodeplan.Text.Trim)
        Else
            RaiseEvent UserClick()
        End If
    End Sub

    Private Sub TxtCodeplan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCodeplan.Click
        RaiseEvent UserClick()
    End Sub
End Class
