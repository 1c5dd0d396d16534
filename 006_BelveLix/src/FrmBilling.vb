' Runs a point-of-sale billing form. A lookup by code loads a project's payable items as JSON from
' a BelveLix.POS.BRANETOR call, and FillfromObject turns each item into a button tagged with its
' payment ID. Clicking a button sets PayID and UiSearchCodePlan1.ChargeValue, after a code check
' for items marked (ناظر). SimpleButton5 then sends that amount to a card reader through
' SendPosMellat or SendPos, chosen by the registry protocol setting, and on success records the
' result with SavePosPayment and disables the paid button. PayID, ObjProject and the enabled state
' of SimpleButton5 are shared state that EmptyUI resets. SimpleButton5 is enabled only at the end
' of a successful btn_Click or after a failed SendPos.
Imports SolteVo
Imports Newtonsoft.Json
Imports BussinessLayer

Public Class FrmBilling
    ''' <summary>
    ''' Late-bound holder for the ProjectNIDObject most recently loaded by FillfromObject; EmptyUI
    ''' sets it back to Nothing.
    ''' </summary>
    Dim ObjProject
    ''' <summary>
    ''' Payment ID of the item button last clicked, parsed from its Tag; 0 after EmptyUI, which
    ''' SimpleButton5_Click treats as "nothing selected".
    ''' </summary>
    Dim PayID As Decimal
    ''' <summary>
    ''' Created lazily by CheckCommunicationForMellat and read by SendPosMellat, so that method must
    ''' run first; SimpleButton5_Click keeps this order.
    ''' </summary>
    Dim _ConnectionInfo As POS_PC_v3.Transaction.Connection
    Public Sub DisbaleAll()

    End Sub

    ''' <summary>
    ''' Builds the connection settings for SendPosMellat from the registry "Connection" value of
    ''' Setting1 and the account 1 address returned by GetPort(1).
    ''' </summary>
    Private Sub CheckCommunicationForMellat()
        If _ConnectionInfo Is Nothing Then
            _ConnectionInfo = New POS_PC_v3.Transaction.Connection
        End If
        Dim connectionType = "TCP/IP"
        ' GetSetting reads the Visual Basic application settings in the registry; a failure is
        ' swallowed and the "TCP/IP" default stays.
        Try
            connectionType = GetSetting("SelnoFen", "Setting1", "Connection", "")
        Catch ex As Exception
        End Try
        ' A missing setting comes back as the empty default, so blank is also treated as "TCP/IP".
        If String.IsNullOrWhiteSpace(connectionType) Then connectionType = "TCP/IP"
        _ConnectionInfo.CommunicationType = connectionType
        If connectionType = "TCP/IP" Then
            ' GetPort(1) is expected as "host:port"; a value with no colon makes the (1) index
            ' throw, which is not caught here.
            _ConnectionInfo.POS_IP = GetPort(1).Split(":")(0)
            _ConnectionInfo.POS_PORTtcp = GetPort(1).Split(":")(1)
            _ConnectionInfo.POSPC_TCPCOMMU_SocketRecTimeout = 180000
        Else
            ' Any connection type other than "TCP/IP" is treated as serial, and the part before
            ' the colon is used as the port name.
            _ConnectionInfo.PC_PORT_Name = GetPort(1).Split(":")(0)
            _ConnectionInfo.PC_PORT_BaudRate = 9600
            _ConnectionInfo.PC_PORT_ReadTimeout = 600000
        End If

    End Sub
    ''' <summary>
    ''' Marks the item button for a payment as paid. Tags hold strings such as "42" and pPayID is
    ''' late-bound, so the comparison is numeric when a decimal 42 is passed. Errors while scanning
    ''' are ignored.
    ''' </summary>
    Private Sub DisabalePaidButton(ByVal pPayID)
        Try
            For Each c As Control In PnlBtn.Controls
                If c.Tag IsNot Nothing Then
                    If (c.Tag = pPayID) Then
                        c.Enabled = False
                        c.Text &= " پرداخت شد"
                    End If
                End If

            Next
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Charges pval on the card reader for the pay code from GetSanadInfoPayCode and fills
    ''' mellatSocket.ObjPayMentMellatModel, either through SendToPOSMellatBySocket (TCP/IP) or from
    ''' a direct Payment call (serial). On ReturnCode "100" it saves the trace number and card
    ''' number with SavePosPayment. Any other code is logged, and SimpleButton5 is disabled so a new
    ''' item click is needed before retrying.
    ''' </summary>
    Public Sub SendPosMellat(ByVal pval As Integer, ByVal pPayCode As String)
        Dim mellatSocket As SocketPaymentMellat
        Dim Payment As POS_PC_v3.Result
        Try
            Me.txtLog.Text = ""
            ' DoEvents lets the cleared log and the prompt repaint before the blocking device
            ' call.
            Application.DoEvents()
            Dim mellatTransaction = New POS_PC_v3.Transaction(_ConnectionInfo)
            mellatSocket = New SocketPaymentMellat
            txtLog.Text &= vbCrLf & "کــارت روی کارتخوان بکشیــد"
            Application.DoEvents()
            Dim socketError = ""
            If _ConnectionInfo.CommunicationType = "TCP/IP" Then
                ' In TCP/IP mode the request goes to the local host on Common.Port1, not to the
                ' POS_IP stored in _ConnectionInfo; any error comes back as text rather than as an
                ' exception.
                socketError = mellatSocket.SendToPOSMellatBySocket("127.0.0.1", Common.Port1, pval, pPayCode, Common.IP1, "سامانه سینا")

            Else

                txtLog.Text = vbCrLf & "کــارت روی کارتخوان بکشیــد"
                Application.DoEvents()
                ' The serial branch uses _ConnectionInfo through mellatTransaction and copies the
                ' needed fields into a new model, so both branches can share the result handling
                ' below.
                Payment = mellatTransaction.Payment(pPayCode, Common.IP1.ToUpper, pval.ToString, pPayCode, "YOUR_MERCHANT_ID", "سینا", True)


                mellatSocket.ObjPayMentMellatModel = New PayMentMellatModel()
                mellatSocket.ObjPayMentMellatModel.ReturnCode = Payment.ReturnCode
                ' Code "119" only adds an extra log line; it still falls into the failure branch
                ' below.
                If Payment.ReturnCode = "119" Then txtLog.Text &= vbCrLf & " پورت سریال صحیح متصل نیست و یا درست انتخاب نشده "

                mellatSocket.ObjPayMentMellatModel.Account = Payment.AccountNo
                mellatSocket.ObjPayMentMellatModel.PAN = Payment.PAN

            End If
            Application.DoEvents()
            If Not String.IsNullOrWhiteSpace(socketError) Then
                If socketError.Contains("No connection could be made because the target machine actively refused it 127.0.0.1:1024") Then
                    txtLog.Text &= vbCrLf & "برنامه سرویس دهنده پوز باید بسته و دوباره اجرا شود"
                Else
                    txtLog.Text &= vbCrLf & socketError
                End If
                txtLog.Text &= vbCrLf & "بروز خطا در ارتباط دستگاه"

            End If
            ' No model means the device produced no result (for example, the socket call failed),
            ' so nothing is saved and the log already shows the error.
            If mellatSocket.ObjPayMentMellatModel Is Nothing Then
                Exit Sub
            End If
            If mellatSocket.ObjPayMentMellatModel.ReturnCode = "100" Then

                Me.txtLog.Text = "شــماره حساب:" & mellatSocket.ObjPayMentMellatModel.Account
                txtLog.Text &= vbCrLf & "تراکنش با موفقیت ثبت شد" & vbCrLf & pval & "ریال" & vbCrLf & mellatSocket.ObjPayMentMellatModel.TraceNumber & vbCrLf & "درحال ارسال اطلاعات کمی منتظر بمانید"
                Dim obj As New BelveLix.POS.BRANETOR


                ' Records the payment against PayID using the account 1 host; an empty return
                ' string means the save succeeded.
                Dim res = obj.SavePosPayment(Me.PayID, mellatSocket.ObjPayMentMellatModel.TraceNumber, mellatSocket.ObjPayMentMellatModel.PAN, GetPort(1).Split(":")(0), "YOUR_PASSWORD")
                If String.IsNullOrWhiteSpace(res) Then
                    txtLog.Text &= vbCrLf & "اطلاعات با موفقیت ثبت شد . با تشکر"
                    Me.SimpleButton5.Enabled = False
                    Application.DoEvents()
                    DisabalePaidButton(Me.PayID)
                    Application.DoEvents()
                Else
                    ' The card was charged but the record failed, so the form is reset through
                    ' Uinid1.ResetNID and EmptyUI, which also clears the item buttons.
                    txtLog.Text &= vbCrLf & "متاسفانه اطلاعات ثبت نشد رسید کارتخوان را به واحد مالی جهت ثبت دستی تحویل دهید "
                    Me.SimpleButton5.Enabled = False
                    Me.Uinid1.ResetNID()
                    Me.EmptyUI()
                End If
            Else
                txtLog.Text &= vbCrLf & "متاسفانه اطلاعات ثبت نشد "
                txtLog.Text &= vbCrLf & "کد خطا: " & mellatSocket.ObjPayMentMellatModel.ReturnCode
                If mellatSocket.ObjPayMentMellatModel.ReturnCode = "114" Then
                    txtLog.Text &= vbCrLf & "لغـــو عملیات توسط کاربر "
                End If
                If mellatSocket.ObjPayMentMellatModel.ReturnCode = "109" Then
                    txtLog.Text &= vbCrLf & "موجودی شما کــافی نیست "
                End If
                If mellatSocket.ObjPayMentMellatModel.ReturnCode = "124" Then
                    txtLog.Text &= vbCrLf & "کارت روی پوز کشیده نشده است "
                End If
                ' Disabling here forces a new item click, which re-runs the zero-amount and code
                ' checks before another attempt.
                Me.SimpleButton5.Enabled = False
            End If


        Catch ex As Exception
            Me.txtLog.Text &= vbCrLf & ex.Message

        End Try

    End Sub
    ''' <summary>
    ''' Sends pval to the card reader at the host and port of account AccountNumber (1 or 2) through
    ''' SolteVo.BRANETOR.StartCommunicate. An empty Mass field is taken as success; the reference
    ''' number and buyer card number are then saved with SavePosPayment.
    ''' </summary>
    Public Sub SendPos(ByVal pval As Integer, ByVal AccountNumber As Integer)
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.txtLog.Text = "در حال ارسال اطلاعات به دستگاه کارت خوان"
            Application.DoEvents()
            Dim obj As New SolteVo.BRANETOR
            ' GetPort(AccountNumber) must be "host:port"; the same string is split once for the
            ' host and once for the port.
            Dim posResult = obj.StartCommunicate(pval, GetPort(AccountNumber).Split(":")(0), GetPort(AccountNumber).Split(":")(1))
            If posResult.Mass = "" Then

                Me.txtLog.Text = "تراکنش با موفقیت ثبت شد" & vbCrLf & pval & "ریال" & vbCrLf & posResult.RefNo & vbCrLf & "درحال ارسال اطلاعات کمی منتظر بمانید"

                Dim objPos = New BelveLix.POS.BRANETOR
                Dim saveError = objPos.SavePosPayment(Me.PayID, posResult.RefNo, posResult.buyerCardNo, GetPort(AccountNumber).Split(":")(0), "YOUR_PASSWORD")
                If String.IsNullOrWhiteSpace(saveError) Then
                    txtLog.Text &= vbCrLf & "اطلاعات با موفقیت ثبت شد . با تشکر"
                    Me.SimpleButton5.Enabled = False
                    ' Same marking as DisabalePaidButton: the Tag string is compared to PayID with
                    ' late binding.
                    For Each c As Control In PnlBtn.Controls
                        If c.Tag IsNot Nothing Then
                            If c.Tag = Me.PayID Then
                                c.Enabled = False
                                c.Text &= " پرداخت شد"
                            End If
                        End If
                    Next
                Else

                    ' The charge went through but was not recorded, so the form is cleared and the
                    ' user must look the code up again.
                    txtLog.Text &= vbCrLf & "متاسفانه اطلاعات ثبت نشد لطفا رسید خود را به واحد مالی تحویل دهید"
                    Me.SimpleButton5.Enabled = False
                    Me.Uinid1.ResetNID()
                    Me.EmptyUI()
                End If

            Else
                txtLog.Text = "تراکنش ناموفق می باشد" & vbCrLf & "مجددا تلاش کنید"
                ' Unlike SendPosMellat, a device failure leaves SimpleButton5 enabled so the same
                ' amount can be retried at once.
                Me.SimpleButton5.Enabled = True

            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            txtLog.Text = ex.Message

        End Try
        ' Also resets the cursor when the catch block ran, because the reset inside the Try is
        ' skipped on an exception.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Looks up a project by renovation code or pre-code. The service returns JSON, which is
    ''' deserialized into a ProjectNIDObject and shown by FillfromObject; the search is rejected
    ''' only when both inputs are empty.
    ''' </summary>
    Private Sub Uinid1_Search(ByVal pNosaziCode As String, ByVal pDistrict As String, ByVal pRegion As String, ByVal pBlock As String, ByVal pHouse As String) Handles Uinid1.Search
        Try
            EmptyUI()
            Me.PnlBtn.Controls.Clear()
            Me.txtLog.Text = ""
            If String.IsNullOrWhiteSpace(Me.Uinid1.txtPreCode.Text) And pNosaziCode = "" Then
                Me.txtLog.Text = "کدنوسازی یا شماره نقشه را وارد فرمایید"
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Dim Obj As New BelveLix.POS.BRANETOR
            Dim ResualtObj = Obj.GetNosaziInfoForPOS(pNosaziCode, Me.Uinid1.txtPreCode.Text.Trim(), "YOUR_PASSWORD")
            ' An empty response string is the "not found" signal; a Nothing response makes
            ' ToString throw, which the catch logs.
            If String.IsNullOrWhiteSpace(ResualtObj.ToString) Then
                Me.txtLog.Text = "کد نوسازی اشتباه است"
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Dim project As ProjectNIDObject = JsonConvert.DeserializeObject(Of ProjectNIDObject)(ResualtObj)
            FillfromObject(project)


        Catch ex As Exception

            Me.txtLog.Text = "بروز خطا" & ex.Message
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Resets every field of a lookup and item selection, removes the item buttons, and disables
    ''' the pay button and the amount control, so a payment cannot start until an item is clicked
    ''' again.
    ''' </summary>
    Public Sub EmptyUI()
        Me.txtMetraj.Text = ""
        Me.PnlBtn.Controls.Clear()
        Me.txtSUM.Text = ""
        Me.txtFullName.Text = ""
        Me.txtCountFloor.Text = ""
        Me.txtCountFish.Text = ""
        Me.SimpleButton1.Visible = False
        Me.UiSearchCodePlan1.ChargeValue = ""

        ' Assigning Nothing to a Decimal gives 0, the value SimpleButton5_Click rejects.
        Me.PayID = Nothing
        ObjProject = Nothing
        Me.txtReqType.Text = ""
        Me.SimpleButton5.Enabled = False
        Me.UiSearchCodePlan1.SetEnabled(False)


    End Sub


    Private Sub FrmBilling_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Calls InitializeComponent when the designer controls have not been created yet, so
            ' the steps below can use txtLog.
            If Me.txtLog Is Nothing Then Me.InitializeComponent()
            Me.txtAccountType.Text = ""
            Me.txtLog.Text = ""
            DisbaleAll()
            EmptyUI()
            ' The message is set, but the Split(":")(1) just below then throws on an empty value,
            ' so the catch shows the error and End closes the application.
            If GetPort(1) = "" Then
                Me.txtLog.Text = "لطفا ابتدا تنظیمات حساب درآمـد را انجام دهید"
            End If
            IP1 = GetPort(1).Split(":")(0)
            Port1 = GetPort(1).Split(":")(1)
            ' Account 2 is optional; IP2 and Port2 are set only when it is configured.
            If Not String.IsNullOrWhiteSpace(GetPort(2)) Then
                IP2 = GetPort(2).Split(":")(0)
                Port2 = GetPort(2).Split(":")(1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "بروز خطا")
            End
        End Try
    End Sub

    ''' <summary>
    ''' Shows the project and builds one button per lstBtn entry. The key becomes the button Name
    ''' and, without "btn_", its Tag (for example "btn_42" gives Tag "42", read back by btn_Click as
    ''' PayID 42). TabIndex counts up from 0 in list order.
    ''' </summary>
    Private Sub FillfromObject(ByVal project As ProjectNIDObject)
        Try


            Me.ObjProject = project

            txtFullName.Text = project.OwnerFullName
            txtCountFish.Text = project.CountFish
            txtCountFloor.Text = project.Count
            txtMetraj.Text = project.Metraj
            txtReqType.Text = project.ReqType
            txtSUM.Text = project.ValueFish
            UiSearchCodePlan1.ChargeValue = ""
            txtAccountType.Text = ""
            Dim nextTabIndex = 0
            Me.PnlBtn.Controls.Clear()
            For Each item In project.lstBtn
                Dim btn As Button = New Button()
                btn.Name = item.Key


                ' Any "N" marks the item for account 2: every "N" is removed and " (ناظر) " is
                ' appended, and later steps detect this text to choose account 2.
                If item.Value.Contains("N") Then
                    btn.Text = item.Value.Replace("N", "") & " (ناظر) "
                Else
                    btn.Text = item.Value
                End If
                btn.BackColor = System.Drawing.Color.PowderBlue
                ' Each button docks to the top, so the buttons stack; the fixed location and size
                ' matter only until docking applies.
                btn.Dock = System.Windows.Forms.DockStyle.Top
                btn.Font = New System.Drawing.Font("B Yagut", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
                btn.Location = New System.Drawing.Point(2, 2)
                btn.Size = New System.Drawing.Size(798, 88)
                btn.TabIndex = nextTabIndex
                nextTabIndex += 1
                btn.UseVisualStyleBackColor = False
                btn.Tag = btn.Name.Replace("btn_", "")
                AddHandler btn.Click, AddressOf btn_Click
                Me.PnlBtn.Controls.Add(btn)

            Next
            Me.UiSearchCodePlan1.SetEnabled(False)
        Catch ex As Exception
            Me.txtLog.Text = ex.Message & " " & ex.StackTrace


        End Try

    End Sub

    ''' <summary>
    ''' Prepares the payment for the clicked item. It sets PayID from the Tag, takes the amount from
    ''' the text after "_" (or after the line break when there is no "_"), and rejects a zero
    ''' amount. Items marked (ناظر) also need account 2 settings and a code check. On success the
    ''' amount goes into ChargeValue and SimpleButton5 is enabled.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Set before any check, so PayID points to this item even when a later step exits
            ' early.
            PayID = CDec(sender.Tag)
            Me.UiSearchCodePlan1.ChargeValue = ""
            Me.SimpleButton5.Enabled = False
            Me.txtAccountType.Text = ""
            Dim buttonText As String = ""
            Dim amountText As String = ""
            Try
                buttonText = CType(sender, Button).Text
                ' Text without "_" leaves amountText empty. It is used only in the code prompt.
                amountText = buttonText.Split("_")(1)
            Catch ex As Exception
            End Try
            ' This label makes SimpleButton5_Click choose account 2 and the Setting2 protocol.
            If sender.Text.ToString.Contains("ناظر") Then
                Me.txtAccountType.Text = "ویژه ناظرین"
                Application.DoEvents()

            End If
            If sender.Text.ToString.Contains("_") Then
                ' Example: "Fee_1,500,000 (ناظر)" gives "1500000"; only an amount of exactly "0"
                ' after removing commas and the marker is refused here.
                If sender.Text.ToString.Split("_".ToCharArray)(1).Replace(",", "").Replace("(ناظر)", "").Trim = "0" Then
                    Me.Cursor = Cursors.Default
                    MsgBox("مبلغ صفر می باشد و قابل پرداخت نمی باشد", vbOKOnly, "بروز خطا")
                    Exit Sub
                End If
            Else
                ' When the text has no line break, the (1) index throws and the outer catch logs
                ' the error, so no payment is prepared.
                If sender.Text.ToString.Split(vbCrLf)(1).Replace(",", "").Replace("(ناظر)", "").Trim = "0" Then
                    Me.Cursor = Cursors.Default
                    MsgBox("مبلغ صفر می باشد و قابل پرداخت نمی باشد", vbOKOnly, "بروز خطا")
                    Exit Sub
                End If


            End If


            Dim objPos As New BelveLix.POS.BRANETOR

            Dim conIsOk As Boolean = False
            Dim campaignCode As String = ""
            If buttonText.Contains("(ناظر)") Then
                ' Items marked (ناظر) need account 2; without it the method stops before
                ' contacting the service.
                If String.IsNullOrWhiteSpace(GetPort(2)) Then
                    Me.txtLog.Text = "توجه تنظیمات حساب نظارت انجام نشده است"
                    Application.DoEvents()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Dim res = objPos.GenerateCode(Me.PayID, GetPort(2).Split(":")(0), "YOUR_PASSWORD")
                ' An empty GenerateCode result means no code check is needed and the item is
                ' confirmed right away.
                If String.IsNullOrWhiteSpace(res) Then
                    conIsOk = True
                Else
                    If res.Contains(";") Then

                        ' The result is read as "campaign;expected code;extra...", for example
                        ' "C7;4821;a;b" gives campaignCode "C7", smText "4821" and resInfo "a;b".
                        ' A result with only one ";" still works, but resInfo stays empty.
                        Dim resParts = res.Split(";"c)
                        Dim smText = resParts(1)
                        campaignCode = resParts(0)
                        Dim resInfo As String = ""
                        If resParts.Length > 2 Then
                            resInfo = String.Join(";", resParts, 2, resParts.Length - 2)
                        End If

                        Dim value As String = InputBox("به شماره همراه ذیل ارسال شد " & vbCrLf & "مبلغ:" & amountText & vbCrLf & " " & campaignCode & vbCrLf & resInfo, "کد را وارد کنید", "")
                        ' The entered text must equal smText exactly; a cancelled InputBox returns
                        ' an empty string, which fails unless smText is also empty.
                        If Not value = smText Then
                            conIsOk = False
                            MsgBox("کد وارد شده مطابقت ندارد", vbOKOnly + MsgBoxStyle.Critical, "بروز خطا")
                        Else
                            conIsOk = True

                        End If


                    Else
                        conIsOk = False
                        Me.Cursor = Cursors.Default
                        MsgBox("بروز خطا" & vbCrLf & res, MsgBoxStyle.Exclamation, "بروز خطا")
                    End If
                End If
                ' A confirmation error blocks the payment.
                Try

                    If conIsOk Then

                        ' ConfirmContract runs only after a passed check; it receives the campaign
                        ' code (empty when no code was needed) and the account 2 host.
                        objPos.ConfirmContract(Me.PayID, campaignCode, GetPort(2).Split(":")(0))

                    End If


                Catch ex As Exception
                    conIsOk = False
                    MsgBox("بروز خطا" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "بروز خطا")
                End Try
            Else
                ' Items without the marker skip the code check completely.
                conIsOk = True
            End If

            If conIsOk Then
                If sender.Text.ToString.Contains("_") Then
                    ' Uses the same parsing as the zero check above, so ChargeValue holds digits
                    ' only, without commas or the marker.
                    UiSearchCodePlan1.ChargeValue = sender.Text.ToString.Split("_")(1).Replace(",", "").Replace("(ناظر)", "").Trim

                Else
                    Me.UiSearchCodePlan1.ChargeValue = sender.Text.ToString.Split(vbCrLf)(1).Replace(",", "").Replace("(ناظر)", "").Trim
                End If
                Me.UiSearchCodePlan1.SetEnabled(False)
                Me.SimpleButton5.Enabled = True
            End If
        Catch ex As Exception
            Me.txtLog.Text = ex.Message & " " & ex.StackTrace
        End Try
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Same lookup as Uinid1_Search, but by the pre-NID alone: the renovation code argument is
    ''' passed empty.
    ''' </summary>
    Private Sub Uinid1_PreSearch(pPreNID As String) Handles Uinid1.PreSearch
        Try
            EmptyUI()
            Me.PnlBtn.Controls.Clear()
            Me.txtLog.Text = ""
            If String.IsNullOrWhiteSpace(pPreNID) Then
                Me.txtLog.Text = "کدنوسازی یا شماره پرونده را وارد فرمایید"
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Dim Obj As New BelveLix.POS.BRANETOR
            Dim ResualtObj = Obj.GetNosaziInfoForPOS("", pPreNID.Trim(), "YOUR_PASSWORD")
            If String.IsNullOrWhiteSpace(ResualtObj.ToString) Then
                Me.txtLog.Text = "کد نوسازی اشتباه است"
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Dim project As ProjectNIDObject = JsonConvert.DeserializeObject(Of ProjectNIDObject)(ResualtObj)
            FillfromObject(project)


        Catch ex As Exception
            Me.txtLog.Text = "بروز خطا" & ex.Message
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Starts the charge for the selected item. It needs account 1 settings, a ChargeValue and a
    ''' non-zero PayID, then picks the account and protocol from txtAccountType. The "Mellat"
    ''' protocol goes through GetSanadInfoPayCode, CheckCommunicationForMellat and SendPosMellat;
    ''' any other protocol uses SendPos with the chosen account.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Me.txtLog.Text = ""
        If GetPort(1) = "" Then
            Me.txtLog.Text = "ابتدا تنظیمات برنامه را ثبت کنید "

            Exit Sub
        End If
        ' AlertControl1.Show only shows a message; the Else below keeps the rest from running
        ' without an amount.
        If String.IsNullOrWhiteSpace(Me.UiSearchCodePlan1.ChargeValue) Then
            Me.AlertControl1.Show(Me, "مبلغ ؟ ", "لطفا مبلغ را وارد فرمایید")

        Else
            If Me.PayID = 0 Then
                Me.AlertControl1.Show(Me, "مجددا تلاش کنید  ", "شناسه پرداخت پیدا نشد لطفا کد نوسازی را مجدد وارد فرمایید")
                Me.txtLog.Text = "شناسه پرداخت پیدا نشد لطفا کد نوسازی را مجدد وارد فرمایید"
                Exit Sub

            End If

            Dim protocol As String = ""
            Dim accountNumber = 1
            If txtAccountType.Text.Contains("ناظر") Then
                ' Setting2 holds the protocol for account 2 and Setting1 the protocol for account
                ' 1.
                protocol = GetSetting("SelnoFen", "Setting2", "Portocol")
                accountNumber = 2

            Else
                protocol = GetSetting("SelnoFen", "Setting1", "Portocol")
            End If

            ' Account 2 with the "Mellat" protocol is refused here, because SendPosMellat always
            ' uses account 1's connection.
            If accountNumber = 2 And protocol = "Mellat" Then
                MsgBox("تنظیمــات صحیح انجام نشده است برای حساب ناظرین لطفا حساب کارتخوان پارسیان تنظیم شود در حال حاضر ملت تنظیم شده است")

                Exit Sub
            End If




            If protocol = "Mellat" Then


                Dim ObjPos As New BelveLix.POS.BRANETOR
                ' The pay code from GetSanadInfoPayCode is the identifier sent to the device; an
                ' empty result means no pay record exists for PayID, so nothing is charged.
                Dim resSanadInfo = ObjPos.GetSanadInfoPayCode(Me.PayID)

                If String.IsNullOrWhiteSpace(resSanadInfo) Then
                    Me.AlertControl1.Show(Me, "مجددا تلاش کنید  ", "سند پرداخت ثبت نشده است")
                    Me.txtLog.Text = "شناسه پرداخت برای این سند ثبت نشده است"

                    Exit Sub
                End If
                ' Must run before SendPosMellat, which reads _ConnectionInfo to pick between
                ' TCP/IP and serial.
                CheckCommunicationForMellat()
                Me.txtLog.Text = ""
                Application.DoEvents()
                ' ChargeValue is a string and is converted implicitly to the Integer pval
                ' parameter; this also applies to SendPos below.
                SendPosMellat(UiSearchCodePlan1.ChargeValue, resSanadInfo)

            Else
                SendPos(UiSearchCodePlan1.ChargeValue, accountNumber)

            End If


        End If

    End Sub
End Class
