' Loads and saves one account's connection settings: IP, port, reader type ("Portocol") and
' connection kind. AccountType must be set before Load, because every file name and registry
' section depends on it. GetInfoSetting prefers a semicolon-separated file beside the executable.
' Otherwise it falls back to the VB GetSetting registry store and seeds the file once all four
' values exist. The save button validates the input, writes the registry sections and the file,
' then closes the form with OK.
Imports System.IO

Public Class FrmSelectPorts
    Dim Port As String
    Dim IP As String
    Dim Portocol As String
    Dim Connection As String
    Public AccountType As Integer
    ''' <summary>
    ''' The parameters are untyped Objects, so ComboBox items can be passed in. A Nothing item
    ''' concatenates as an empty field. Errors are only shown, so callers carry on.
    ''' </summary>
    Sub SaveInfoSetting(IP, Port, Portocol, Connection)
        Try

            ' The file is SelnoFen plus the account number, e.g. SelnoFen1.sys. It is written as
            ' UTF-16 with a byte order mark, so ReadAllText detects the encoding when loading.
            System.IO.File.WriteAllText(Application.StartupPath & "\SelnoFen" & AccountType & ".sys", IP & ";" & Port & ";" & Portocol & ";" & Connection, System.Text.Encoding.Unicode)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Sub GetInfoSetting()
        Try

            Dim AllSetting As String = ""
            If File.Exists(Application.StartupPath & "\SelnoFen" & AccountType & ".sys") Then
                AllSetting = System.IO.File.ReadAllText(Application.StartupPath & "\SelnoFen" & AccountType & ".sys")


            End If

            ' A missing, empty or whitespace-only file all lead to the registry fallback.
            If String.IsNullOrWhiteSpace(AllSetting) Then
                Me.Port = GetSetting("SelnoFen", "Setting" & AccountType, "Port", "")
                Me.IP = GetSetting("SelnoFen", "Setting" & AccountType, "IP", "")
                Me.Portocol = GetSetting("SelnoFen", "Setting" & AccountType, "Portocol", "")
                Me.Connection = GetSetting("SelnoFen", "Setting" & AccountType, "Connection", "")


                ' The file is only created when all four values are non-empty, so a blank
                ' connection means the registry is read again on the next load.
                If Port <> "" And IP <> "" And Portocol <> "" And Connection <> "" Then
                    SaveInfoSetting(IP, Port, Portocol, Connection)
                End If
            Else

                ' Fields are positional: "a;b;c;d" gives IP a, port b, type c and connection d. A
                ' file with fewer than four fields throws here, which lands in the catch.
                Me.IP = AllSetting.Split(";")(0)
                Me.Port = AllSetting.Split(";")(1)
                Me.Portocol = AllSetting.Split(";")(2)
                Me.Connection = AllSetting.Split(";")(3)
                ' Port, IP and type read from the file are copied back into the registry section.
                SaveSetting("SelnoFen", "Setting" & AccountType, "Port", Port)
                SaveSetting("SelnoFen", "Setting" & AccountType, "IP", IP)
                SaveSetting("SelnoFen", "Setting" & AccountType, "Portocol", Portocol)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub FrmSelectPorts_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Runs first so the fields are filled before they are pushed into the controls.
            Call GetInfoSetting()
            If AccountType = 1 Then
                GroupControl1.Text = "حساب درآمـد"
            End If
            If AccountType = 2 Then
                GroupControl1.Text = "حساب نظارت مهـرایران"
            End If
            ' Empty values leave each control at its designer default.
            If Me.Port <> "" Then
                Me.txtPort.Text = Me.Port
            End If
            If Me.IP <> "" Then
                Me.txtIP.Text = Me.IP
            End If
            If Me.Portocol <> "" Then
                ' Assigning a string to SelectedItem only selects an entry whose item equals it.
                Me.ComboBox1.SelectedItem = Me.Portocol
            End If

            If Me.Connection <> "" Then
                Me.ComboBox2.SelectedItem = Me.Connection
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton4.Click
        Try
            If Me.txtIP.Text = "" Then
                ' Thrown so the catch's message box shows the prompt while the form stays open.
                Throw New Exception(" Ipوارد فر مایید ")
            End If
            ' If no reader type is chosen, ToString below throws before anything is saved.
            ' Account 2 returns here with the dialog still open if Mellat is chosen.
            If ComboBox1.SelectedItem.ToString = "Mellat" And AccountType = 2 Then
                MsgBox("توجه حساب مهرایران با دستگاه ملت نباید تنظیم شود باید کارتخوان پارسیان از بانک مهر ایران درخواست داده شود")
                Exit Sub
            End If
            SaveSetting("SelnoFen", "Setting" & AccountType, "Port", Me.txtPort.Text)
            SaveSetting("SelnoFen", "Setting" & AccountType, "IP", Me.txtIP.Text)
            SaveSetting("SelnoFen", "Setting" & AccountType, "Portocol", ComboBox1.SelectedItem.ToString)
            If ComboBox1.SelectedItem.ToString = "Parsian" Then



                ' This extra section is per account, while the section written below has no
                ' account suffix and is shared by both accounts.
                SaveSetting("SelnoFen", "Setting_Parsian" & AccountType, "Port", Me.txtPort.Text)
                SaveSetting("SelnoFen", "Setting_Parsian" & AccountType, "IP", Me.txtIP.Text)
                SaveSetting("SelnoFen", "Setting_Parsian" & AccountType, "Portocol", ComboBox1.SelectedItem.ToString)


            End If

            If ComboBox1.SelectedItem.ToString = "Mellat" Then
                SaveSetting("SelnoFen", "Setting_Mellat", "Port", Me.txtPort.Text)
                SaveSetting("SelnoFen", "Setting_Mellat", "IP", Me.txtIP.Text)
                SaveSetting("SelnoFen", "Setting_Mellat", "Portocol", ComboBox1.SelectedItem.ToString)


            End If
            ' The connection entry is skipped when nothing is selected, but its earlier registry
            ' value stays.
            If ComboBox2.SelectedItem IsNot Nothing Then

                SaveSetting("SelnoFen", "Setting" & AccountType, "Connection", ComboBox2.SelectedItem.ToString)


            End If



            ' An unselected connection writes an empty fourth field, which still makes the file
            ' non-blank, so later loads read it instead of the registry.
            SaveInfoSetting(Me.txtIP.Text, Me.txtPort.Text, ComboBox1.SelectedItem, ComboBox2.SelectedItem)
            Port = Me.txtPort.Text
            IP = Me.txtIP.Text
            Portocol = ComboBox1.SelectedItem
            Connection = ComboBox2.SelectedItem
            ' Lets a ShowDialog caller tell a saved result from closing with the other button.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton3.Click
        Me.Close()
    End Sub

End Class
