' Sends one payment request as a flat JSON object to a POS service over TCP and waits for its JSON
' reply. SendToPOSMellatBySocket builds and sends the request, reads the reply, and passes the
' decoded key/value pairs to ParseJson, which copies the known keys into a PayMentMellatModel.
' Callers get the parsed result through the public ObjPayMentMellatModel field. The returned
' string reports status: empty on success, otherwise an error text, and on an exception the field
' is set to Nothing.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports Newtonsoft.Json
Public Class SocketPaymentMellat
    ''' <summary>
    ''' Holds the last parsed reply; it is replaced by each successful call and cleared when an
    ''' exception occurs.
    ''' </summary>
    Public ObjPayMentMellatModel As New PayMentMellatModel

    ''' <summary>
    ''' Keys not listed here are ignored, and keys missing from the reply leave the model's
    ''' defaults; PAN is copied only when its value is non-empty.
    ''' </summary>
    Private Function ParseJson(values As Dictionary(Of String, String)) As PayMentMellatModel
        Dim obj As New PayMentMellatModel
        For Each val As KeyValuePair(Of String, String) In values
            If Object.Equals(val.Key, "AccountNo") Then
                obj.Account = val.Value
            ElseIf Object.Equals(val.Key, "PAN") AndAlso val.Value.Length > 0 Then
                obj.PAN = val.Value
            ElseIf Object.Equals(val.Key, "SerialTransaction") Then
                obj.SerialTransaction = val.Value
            ElseIf Object.Equals(val.Key, "TraceNumber") Then
                obj.TraceNumber = val.Value
            ElseIf Object.Equals(val.Key, "TerminalNo") Then
                obj.TerminalNo = val.Value
            ElseIf Object.Equals(val.Key, "TransactionDate") Then
                obj.TransactionDate = val.Value
            ElseIf Object.Equals(val.Key, "TransactionTime") Then
                obj.TransactionTime = val.Value
            ElseIf Object.Equals(val.Key, "ReasonCode") Then
                obj.ReasonCode = val.Value
            ElseIf Object.Equals(val.Key, "ReturnCode") Then
                obj.ReturnCode = val.Value
            End If
        Next
        ObjPayMentMellatModel = obj
        Return obj
    End Function

    Public Function SendToPOSMellatBySocket(IP As String, PORT As String, pAmountValue As String, pPayID As String, PCPOS As String, DebitMsg As String) As String
        Dim clientSocket As TcpClient = Nothing
        Try
            System.Net.ServicePointManager.Expect100Continue = False

            ' VB bounds are inclusive, so this holds 10025 bytes. Reads go on until the reply's
            ' closing brace has arrived, however the reply is split.
            Dim Buffer(10024) As Byte

            ' UInt16.Parse throws for text that is not a number from 0 to 65535, and that
            ' exception's message is what gets returned.
            clientSocket = New TcpClient(IP, UInt16.Parse(PORT))
            If clientSocket.Connected = False Then
                Return "بــرنامه سرویــس دهنــده اجرا نمی باشــد"
            End If
            Dim NetStream As NetworkStream = clientSocket.GetStream

            Dim MessageSende As String = ""
            ' Each optional field begins by closing the previous value's quote. With only an
            ' amount of 1000 given, the result is {"ServiceCode" :"1","Amount":"1000"}.
            MessageSende = "{""ServiceCode"" :""1"
            If pAmountValue.Length > 0 Then
                MessageSende = MessageSende & """,""Amount"":""" & pAmountValue
            End If
            If pPayID.Length > 0 Then
                MessageSende = MessageSende & """,""PayerId"":""" & pPayID
            End If
            If DebitMsg.Length > 0 Then
                MessageSende = MessageSende & """,""MerchantMsg"":""" & DebitMsg
            End If
            If PCPOS.Length > 0 Then
                MessageSende = MessageSende & """,""PcID"":""" & PCPOS
            End If
            MessageSende = MessageSende & """}"

            Dim SendByte As Byte() = Encoding.ASCII.GetBytes(MessageSende)
            NetStream.Write(SendByte, 0, SendByte.Length)
            ' Each read throws if no data arrives within 180000 ms, which is three minutes.
            NetStream.ReadTimeout = 180000
            Dim Countbyte As Integer = NetStream.Read(Buffer, 0, Buffer.Length)
            Do While Countbyte > 0 AndAlso Not Encoding.ASCII.GetString(Buffer, 0, Countbyte).TrimEnd().EndsWith("}")
                ' New bytes are appended after those already read. Once the buffer is full, the
                ' requested count is zero, Read returns 0, and the loop ends.
                Dim ReadCount As Integer = NetStream.Read(Buffer, Countbyte, Buffer.Length - Countbyte)
                If ReadCount = 0 Then Exit Do
                Countbyte += ReadCount
            Loop
            Dim JSon As String = Encoding.ASCII.GetString(Buffer, 0, Countbyte)

            ' A reply that is not a flat JSON object throws here and is handled by the Catch.
            Dim values As Dictionary(Of String, String) = JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(JSon)
            ParseJson(values)
            clientSocket.Close()
        Catch ex As Exception
            ObjPayMentMellatModel = Nothing
            Try
                ' clientSocket is still Nothing if the connection attempt threw; the empty Catch
                ' absorbs that.
                clientSocket.Close()
            Catch

            End Try
            Return ex.Message
        End Try
        ' An empty string signals success.
        Return ""
    End Function
End Class
