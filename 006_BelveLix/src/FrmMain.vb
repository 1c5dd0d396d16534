''' <summary>
''' Runs a card-reader payment counter: a search by renewal code or pre-code fetches a project's fee
''' items as JSON from POS.BRANETOR, and each non-blank item unlocks one of the S_ fee buttons, with
''' its amount on the second text line and its payment ID in Tag. Clicking a fee button copies that
''' ID into PayID. For S_1_* buttons a code sent to the payer's mobile must also be entered. The
''' amount then goes into UiSearchCodePlan1 and SimpleButton5 is enabled. SimpleButton5 checks the
''' settings, the amount and PayID, then SendPos charges the reader and records the payment. PayID
''' and the charge value carry state between these steps, so paying needs a search, then a
''' fee-button click, then SimpleButton5.
''' </summary>
Public Class FrmMain
    ''' <summary>
    ''' Last ProjectNIDObject deserialized by a search; EmptyUI sets it back to Nothing.
    ''' </summary>
    Dim ObjProject As Object
    ''' <summary>
    ''' Payment ID of the fee item chosen by a button click; as a Decimal, Nothing means 0, so an ID
    ''' of 0 counts as no selection in SimpleButton5_Click.
    ''' </summary>
    Dim PayID As Decimal
    ''' <summary>
    ''' Returns the form to its pre-search state by clearing project fields and the amount, zeroing
    ''' PayID and locking the pay button and amount editor, so a new search and click are needed
    ''' before paying.
    ''' </summary>
    Sub EmptyUI()
        txtToday.Text = BussinessLayer.GeneralObject.Today()
        txtMetraj.Text = ""
        txtSUM.Text = ""
        txtFullName.Text = ""
        txtCountFloor.Text = ""
        txtCountFish.Text = ""
        SimpleButton1.Visible = False
        UiSearchCodePlan1.ChargeValue = ""
        PayID = Nothing
        ObjProject = Nothing
        txtReqType.Text = ""
        SimpleButton5.Enabled = False
        UiSearchCodePlan1.SetEnabled(False)
    End Sub
    ''' <summary>
    ''' Charges pval on the card reader, then records the result against PayID; the caller converts
    ''' the charge text to Integer, so the amount must be whole and within Integer range.
    ''' </summary>
    Sub SendPos(ByVal pval As Integer)
        Try
            Me.Cursor = Cursors.WaitCursor
            txtLog.Text = "در حال ارسال اطلاعات به دستگاه کارت خوان"
            ' Lets the status text repaint before the blocking reader call.
            Application.DoEvents()
            Dim objPos As New SolteVo.BRANETOR
            ' Common.GetPort(1) holds the reader as host:port; for "H:5000" the split gives host H
            ' and port 5000.
            Dim posResult As SolteVo.ResultPos = objPos.StartCommunicate(pval, Common.GetPort(1).Split(":")(0), Common.GetPort(1).Split(":")(1))
            ' An empty Mass means the reader approved; any text there is handled as a failed
            ' transaction.
            If posResult.Mass = "" Then

                txtLog.Text = "تراکنش با موفقیت ثبت شد" + vbCrLf & pval & "ریال" + vbCrLf + posResult.RefNo + vbCrLf + "درحال ارسال اطلاعات کمی منتظر بمانید"


                Dim objESIP As New POS.BRANETOR
                ' Records the reader's reference and card number against PayID, passing the reader
                ' host as well; an empty reply means the record was saved.
                Dim res As String = objESIP.SavePosPayment(PayID, posResult.RefNo, posResult.buyerCardNo, Common.GetPort(1).Split(":")(0), "API_PASSWORD_PLACEHOLDER")
                If String.IsNullOrWhiteSpace(res) Then
                    txtLog.Text += vbCrLf + "اطلاعات با موفقیت ثبت شد . با تشکر"
                    ' The pay button is locked again so the same selection cannot be charged
                    ' twice.
                    SimpleButton5.Enabled = False
                    ' Every fee button whose Tag equals PayID is disabled; the String-to-Double
                    ' comparison is numeric under VB implicit conversion, so a Tag of "15" matches
                    ' a PayID of 15.
                    If Not S_9_0.Tag Is Nothing Then
                        If S_9_0.Tag.ToString = Convert.ToDouble(PayID) Then
                            S_9_0.Enabled = False
                        End If
                    End If
                    If Not S_1_3.Tag Is Nothing Then
                        If S_1_3.Tag.ToString = Convert.ToDouble(PayID) Then
                            S_1_3.Enabled = False
                        End If
                    End If
                    If Not S_1_1.Tag Is Nothing Then
                        If S_1_1.Tag.ToString = Convert.ToDouble(PayID) Then
                            S_1_1.Enabled = False
                        End If
                    End If


                    If Not S_2_4.Tag Is Nothing Then
                        If S_2_4.Tag.ToString = Convert.ToDouble(PayID) Then
                            S_2_4.Enabled = False
                        End If
                    End If
                    If Not S_1_5.Tag Is Nothing Then
                        If S_1_5.Tag.ToString = Convert.ToDouble(PayID) Then
                            S_1_5.Enabled = False
                        End If
                    End If
                    If Not S_1_4.Tag Is Nothing Then
                        If S_1_4.Tag.ToString = Convert.ToDouble(PayID) Then
                            S_1_4.Enabled = False
                        End If
                    End If
                    If Not S_1_6.Tag Is Nothing Then
                        If S_1_6.Tag.ToString = Convert.ToDouble(PayID) Then
                            S_1_6.Enabled = False
                        End If
                    End If

                    If Not S_6_0.Tag Is Nothing Then
                        If S_6_0.Tag.ToString = Convert.ToDouble(PayID) Then
                            S_6_0.Enabled = False
                        End If
                    End If

                    If Not S_2_1.Tag Is Nothing Then
                        If S_2_1.Tag.ToString = Convert.ToDouble(PayID) Then
                            S_2_1.Enabled = False
                        End If
                    End If
                    If Not S_2_3.Tag Is Nothing Then
                        If S_2_3.Tag.ToString = Convert.ToDouble(PayID) Then
                            S_2_3.Enabled = False
                        End If
                    End If
                    If Not S_2_5.Tag Is Nothing Then
                        If S_2_5.Tag.ToString = Convert.ToDouble(PayID) Then
                            S_2_5.Enabled = False
                        End If
                    End If
                Else
                    ' The card was charged but not recorded, so the payer is told to hand the
                    ' receipt to the finance unit, and the lookup control and form are reset.
                    txtLog.Text += vbCrLf + "متاسفانه اطلاعات ثبت نشد لطفا رسید خود را به واحد مالی تحویل دهید"
                    SimpleButton5.Enabled = False
                    Uinid1.ResetNID()

                    EmptyUI()
                End If

            Else
                ' On a declined or failed transaction SimpleButton5 stays enabled, so the same
                ' amount and PayID can be retried.
                txtLog.Text = "تراکنش ناموفق می باشد" + vbCrLf + "مجددا تلاش کنید"
                SimpleButton5.Enabled = True
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' Errors are only logged here; the cursor is restored after the Try block.
            txtLog.Text = ex.Message

        End Try
        ' This runs on both paths, so the cursor is restored even when the Try block throws.
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub BtnDigitPad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        DockPanel1.Show()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim f As New FrmLogin
        f.AccountType = 1
        f.ShowDialog()
    End Sub

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            txtLog.Text = ""


            ' Fee buttons and fields start locked and empty, and only a successful search unlocks
            ' them.
            DisbaleAll()
            EmptyUI()
            ' An empty port setting leaves the form open but warns that settings must be entered
            ' first; SimpleButton5_Click repeats the same check.
            If Common.GetPort(1) = "" Then
                txtLog.Text = "لطفا ابتدا تنظیمات را انجام دهید"

            End If
        Catch ex As Exception
            ' Any load failure is shown, and then End terminates the whole application.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "بروز خطا")
            End
        End Try


    End Sub

    ''' <summary>
    ''' Checks run in the order settings, amount, PayID, and each failure returns before the reader
    ''' is contacted.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        txtLog.Text = ""
        txtLog.Text = ""


        Dim accountNumber As Integer = 1



        If (Common.GetPort(accountNumber) = "") Then

            txtLog.Text = "ابتدا تنظیمات برنامه را ثبت کنید "

            Return
        End If
        If String.IsNullOrWhiteSpace(UiSearchCodePlan1.ChargeValue) Then
            AlertControl1.Show(Me, "مبلغ ؟ ", "لطفا مبلغ را وارد فرمایید")
            Return
        End If
        ' For a Decimal this is the same as PayID = 0.
        If PayID = Nothing Then
            AlertControl1.Show(Me, "مجددا تلاش کنید  ", "شناسه پرداخت پیدا نشد لطفا کد نوسازی را مجدد وارد فرمایید")
            txtLog.Text = "شناسه پرداخت پیدا نشد لطفا کد نوسازی را مجدد وارد فرمایید"
            Return
        End If

        ' The charge text is converted to Integer here, before SendPos's Try block starts.
        SendPos(UiSearchCodePlan1.ChargeValue)
    End Sub


    Private Sub BtnInfo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim f As New FrmLogin
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtLog.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Disables every fee button and clears its label; Tags are left as they are, since a disabled
    ''' button cannot be clicked.
    ''' </summary>
    Sub DisbaleAll()
        S_9_0.Enabled = False
        S_1_3.Enabled = False
        S_2_1.Enabled = False
        S_2_3.Enabled = False
        S_2_4.Enabled = False
        S_2_5.Enabled = False
        S_6_0.Enabled = False
        S_1_3.Enabled = False
        S_1_1.Enabled = False
        S_1_5.Enabled = False
        S_1_4.Enabled = False
        S_1_6.Enabled = False

        S_1_3.Text = ""
        S_1_1.Text = ""
        S_1_5.Text = ""
        S_1_4.Text = ""
        S_1_6.Text = ""
        S_1_3.Text = ""
        S_2_1.Text = ""
        S_2_3.Text = ""
        S_2_4.Text = ""
        S_2_5.Text = ""
        S_6_0.Text = ""
        S_9_0.Text = ""
    End Sub

    Private Sub UiSearchCodePlan1_Click(sender As Object, e As EventArgs) Handles UiSearchCodePlan1.Click

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub Uinid1_Search(pNosaziCode As String, pDistrict As String, pRegion As String, pBlock As String, pHouse As String) Handles Uinid1.Search
        Try
            txtLog.Text = ""
            ' In VB, Nothing compares equal to "", so the Enter-key path, which passes no renewal
            ' code, still needs txtPreCode to be non-blank.
            If String.IsNullOrWhiteSpace(txtPreCode.Text) And pNosaziCode = "" Then

                txtLog.Text = "کدنوسازی یا شناسه را وارد فرمایید"
                Return
            End If


            Me.Cursor = Cursors.WaitCursor

            Dim objESIP As New POS.BRANETOR

            ' Sends both the renewal code and the trimmed pre-code; the reply is a JSON string,
            ' and a blank reply is treated as a wrong code.
            Dim res = objESIP.GetNosaziInfo(pNosaziCode, txtPreCode.Text.Trim(), "API_PASSWORD_PLACEHOLDER")
            If String.IsNullOrWhiteSpace(res.ToString) Then

                txtLog.Text = "کد نوسازی اشتباه است"
                ' Early returns restore the cursor themselves because they skip the reset at the
                ' end.
                Me.Cursor = Cursors.Default
                Return
            End If


            Dim obj As ProjectNIDObject = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ProjectNIDObject)(res)



            ObjProject = obj
            txtFullName.Text = obj.OwnerFullName
            txtCountFish.Text = obj.CountFish
            txtCountFloor.Text = obj.Count
            txtMetraj.Text = obj.Metraj
            txtReqType.Text = obj.ReqType
            txtSUM.Text = obj.ValueFish
            ' Every fee button and the amount are reset before any are re-enabled, so items from a
            ' previous project cannot stay payable.
            UiSearchCodePlan1.ChargeValue = ""
            S_1_3.Text = ""
            S_1_1.Text = ""
            S_1_5.Text = ""
            S_1_4.Text = ""
            S_1_6.Text = ""
            S_6_0.Text = ""
            S_9_0.Text = ""
            S_2_1.Text = ""
            S_2_4.Text = ""
            S_2_3.Text = ""
            S_2_5.Text = ""
            S_1_3.Enabled = False
            S_1_1.Enabled = False
            S_1_5.Enabled = False
            S_1_4.Enabled = False
            S_1_6.Enabled = False

            S_9_0.Enabled = False
            S_6_0.Enabled = False
            S_2_1.Enabled = False
            S_2_4.Enabled = False
            S_2_3.Enabled = False
            S_2_5.Enabled = False
            UiSearchCodePlan1.SetEnabled(False)

            ' Each non-blank amount enables its button with a label, a line break and the amount,
            ' and stores the item's ID in Tag; S_2_3_Click later reads the amount from the second
            ' line and the ID from Tag.
            If Not String.IsNullOrWhiteSpace(obj.S_1_1) Then

                S_1_1.Enabled = True
                S_1_1.Text = "نظارت معماری" + vbCrLf + obj.S_1_1
                S_1_1.Tag = obj.ID_1_1


            End If
            If Not String.IsNullOrWhiteSpace(obj.S_1_3) Then

                S_1_3.Enabled = True
                S_1_3.Text = "نظارت عمران" + vbCrLf + obj.S_1_3
                S_1_3.Tag = obj.ID_1_3


            End If

            If Not String.IsNullOrWhiteSpace(obj.S_1_5) Then

                S_1_5.Enabled = True
                S_1_5.Text = "نظارت برق" + vbCrLf + obj.S_1_5
                S_1_5.Tag = obj.ID_1_5


            End If
            If Not String.IsNullOrWhiteSpace(obj.S_1_4) Then

                S_1_4.Enabled = True
                S_1_4.Text = "نظارت مکانیک" + vbCrLf + obj.S_1_4
                S_1_4.Tag = obj.ID_1_4


            End If
            If Not String.IsNullOrWhiteSpace(obj.S_1_6) Then

                S_1_6.Enabled = True
                S_1_6.Text = "نظارت نقشه" + vbCrLf + obj.S_1_6
                S_1_6.Tag = obj.ID_1_6


            End If
            If Not String.IsNullOrWhiteSpace(obj.S_6_0) Then

                S_6_0.Enabled = True
                S_6_0.Text = "گاز" + vbCrLf + obj.S_6_0
                S_6_0.Tag = obj.ID_6_0


            End If


            If Not String.IsNullOrWhiteSpace(obj.S_9_0) Then

                S_9_0.Enabled = True
                S_9_0.Text = "شناسه" + vbCrLf + obj.S_9_0
                S_9_0.Tag = obj.ID_9_0


            End If


            If Not String.IsNullOrWhiteSpace(obj.S_2_1) Then

                S_2_1.Enabled = True
                S_2_1.Text = "طراحی معماری" + vbCrLf + obj.S_2_1
                S_2_1.Tag = obj.ID_2_1


            End If
            If Not String.IsNullOrWhiteSpace(obj.S_2_3) Then

                S_2_3.Enabled = True
                S_2_3.Text = "طراحی عمران" + vbCrLf + obj.S_2_3
                S_2_3.Tag = obj.ID_2_3


            End If
            If Not String.IsNullOrWhiteSpace(obj.S_2_4) Then

                S_2_4.Enabled = True
                S_2_4.Text = "طراحی مکانیک" + vbCrLf + obj.S_2_4
                S_2_4.Tag = obj.ID_2_4


            End If
            If Not String.IsNullOrWhiteSpace(obj.S_2_5) Then

                S_2_5.Enabled = True
                S_2_5.Text = "طراحی برق" + vbCrLf + obj.S_2_5
                S_2_5.Tag = obj.ID_2_5


            End If


        Catch ex As Exception
            txtLog.Text = "بروز خطا" + ex.Message
        End Try
        Me.Cursor = Cursors.Default

    End Sub


    Private Sub S_2_3_Click(sender As Object, e As EventArgs) Handles S_2_5.Click, S_2_4.Click, S_9_0.Click, S_2_3.Click, S_2_1.Click, S_1_6.Click, S_1_5.Click, S_1_4.Click, S_1_3.Click, S_1_1.Click, S_6_0.Click
        ' PayID is set before any check, so even a rejected click changes the selection; the
        ' amount and pay button stay cleared until the click succeeds.
        PayID = sender.Tag
        UiSearchCodePlan1.ChargeValue = ""
        SimpleButton5.Enabled = False

        Dim clickedButton As DevExpress.XtraEditors.SimpleButton = sender
        Dim buttonName As String = clickedButton.Name
        Dim buttonText As String = sender.Text.ToString
        ' For Text "label" & vbCrLf & "1,250,000", splitting on CR leaves LF plus "1,250,000" as
        ' the second part; removing commas and trimming gives "1250000", and a result of "0" stops
        ' the payment.
        If buttonText.Split(vbCr)(1).Replace(",", "").Trim() = "0" Then
            MsgBox("مبلغ صفر می باشد و قابل پرداخت نمی باشد", , "بروز خطا")
            Return
        End If

        Dim objESIP As New POS.BRANETOR

        Dim expectedCode, enteredCode As String
        Dim canPay As Boolean = False
        Dim campaignCode As String = ""
        ' The middle part of the button name picks the flow: S_1_5 gives "1" and needs a
        ' confirmation code, while S_2_4, S_6_0 or S_9_0 fall to Case Else and can pay directly.
        Select Case buttonName.Split("_")(1)
            Case "1"
                ' An empty reply means no code is required, so the prompt is skipped and the
                ' contract is confirmed with an empty campaignCode.
                Dim res As String = objESIP.GenerateCode(PayID, Common.GetPort(1).Split(":")(0), "API_PASSWORD_PLACEHOLDER")
                If String.IsNullOrWhiteSpace(res) Then
                    canPay = True
                    GoTo B
                End If
                ' A reply "A;B" gives campaignCode A, which is shown in the prompt, and
                ' expectedCode B, which the user must type exactly.
                If res.Contains(";") Then

                    expectedCode = res.Split(";")(1)

                    campaignCode = res.Split(";")(0)

                    enteredCode = InputBox("به شماره همراه ذیل ارسال شد " + vbCrLf + "مبلغ:" + sender.Text.ToString.Split(vbCr)(1).Replace(",", "").Trim() + vbCrLf + " " + campaignCode, "کد را وارد کنید")
                    If Not enteredCode = expectedCode Then
                        canPay = False
                        MsgBox("کد وارد شده مطابقت ندارد", MsgBoxStyle.Critical, "بروز خطا")

                    Else
                        canPay = True
                    End If
                Else


                    ' Any other non-empty reply is an error text from the service and blocks
                    ' payment.
                    canPay = False
                    MsgBox("بروز خطا" + vbCrLf + res, vbExclamation, "بروز خطا")

                End If
B:
                Try
                    ' ConfirmContract runs only after the code check passes; if it throws, payment
                    ' is blocked.
                    If canPay = True Then
                        objESIP.ConfirmContract(PayID, campaignCode, Common.GetPort(1).Split(":")(0))
                    End If

                Catch ex As Exception
                    canPay = False
                    MsgBox("بروز خطا" + vbCrLf + ex.Message, vbExclamation, "بروز خطا")
                End Try

            Case Else
                canPay = True
        End Select

        ' On success the amount goes into the read-only charge editor and SimpleButton5 is enabled
        ' to start SendPos.
        If canPay = True Then
            UiSearchCodePlan1.ChargeValue = sender.Text.ToString.Split(vbCr)(1).Replace(",", "").Trim()
            UiSearchCodePlan1.SetEnabled(False)
            SimpleButton5.Enabled = True
        End If


    End Sub

    Private Sub txtPreCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPreCode.KeyDown
        ' Pressing Enter in the pre-code box runs the same search with no renewal code, so the
        ' lookup uses the pre-code alone.
        If e.KeyCode = Keys.Enter Then

            Uinid1_Search(Nothing, "", "", "", "")

        End If
    End Sub
End Class
