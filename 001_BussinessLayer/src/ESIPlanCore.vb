Imports System.Data
Imports System.Linq
Imports DataAccessLayer
Imports System.Data.SqlClient
Imports BussinessLayer.ESIEnCode

Public Class ESIPlanCore
    Public eventLog1 As System.Diagnostics.EventLog

    Public Property ESIURL As String

    ''' <summary>
    ''' Queue of SMS texts filled by ADDToSendMassgage. It grows with each call and is never cleared
    ''' in this class, so the caller reads and empties it.
    ''' </summary>
    Public MemberCoreList As List(Of SmsModel)
    Public Class SmsModel
        Public Property Mobile As String
        Public Property Massage As String
    End Class

    Public Sub New(pUrl As String)
        ESIURL = pUrl
        MemberCoreList = New List(Of SmsModel)
    End Sub

    ''' <summary>
    ''' Builds a payment number as pRefNO, then "1", then two check digits. The first 14 characters
    ''' of pRefNO must be digits, and only those feed the checksum. An AgentSettings row with an
    ''' all-digit AccountNumber must exist, or the parsing here throws.
    ''' </summary>
    Public Function GetPayNo(pRefNO As String) As String
        Try
            Dim mydata As New DataAccessLayer.DataModelDataContext
            Dim myPaynumber As String = mydata.AgentSettings.FirstOrDefault.AccountNumber

            Dim divTypeDim As String = ""
            Dim RefNumlist As New List(Of Integer)
            Dim PAynumberlist As New List(Of Integer)
            Dim factorNumberList As New List(Of Integer)
            Dim PAynumberMod11 As New List(Of Integer)
            For l = 0 To 13
                RefNumlist.Add(Convert.ToInt32(pRefNO.ToCharArray()(l).ToString))
            Next
            For l = 0 To myPaynumber.Count - 1
                PAynumberlist.Add(Convert.ToInt32(myPaynumber.ToCharArray()(l).ToString))
            Next
            factorNumberList.Add(47)
            factorNumberList.Add(43)
            factorNumberList.Add(41)
            factorNumberList.Add(37)
            factorNumberList.Add(31)
            factorNumberList.Add(29)
            factorNumberList.Add(23)
            factorNumberList.Add(19)
            factorNumberList.Add(17)
            factorNumberList.Add(13)
            factorNumberList.Add(11)
            factorNumberList.Add(7)
            factorNumberList.Add(5)
            factorNumberList.Add(3)

            PAynumberMod11.Add(37)
            PAynumberMod11.Add(31)
            PAynumberMod11.Add(29)
            PAynumberMod11.Add(23)
            PAynumberMod11.Add(19)
            PAynumberMod11.Add(17)
            PAynumberMod11.Add(13)
            PAynumberMod11.Add(11)
            PAynumberMod11.Add(7)
            PAynumberMod11.Add(5)
            Dim RefNumber As Long = 0
            Dim PayNumber As Long = 0

            PayNumber = 53
            ' Weighted sum starting at 53: digit i, counted from the left, is multiplied by
            ' factorNumberList(13 - i), so the leftmost digit weighs 3 and the fourteenth weighs
            ' 47. A reference of thirteen zeros followed by 1 gives 53 + 47 = 100.
            For i = RefNumlist.Count - 1 To 0 Step -1
                Dim factor As Integer = RefNumlist(i) * factorNumberList(factorNumberList.Count - 1 - i)
                PayNumber = PayNumber + factor
            Next

            '809 => 800 shomare accounte  ,1 shomare noetarakoneshe ,9 shomare management
            RefNumber = 809L
            ' Adding the fixed 809 and taking Mod 99 keeps the checksum in 0..98, so it has at
            ' most two digits and a single digit is left-padded. In the example, (100 + 809) Mod
            ' 99 = 18, giving pRefNO & "1" & "18".
            Dim checksum As Integer = Convert.ToInt32((PayNumber + RefNumber) Mod 99)
            Dim checkDigits As String = checksum.ToString
            If checkDigits.Length > 2 Then
                checkDigits = checkDigits.Take(2)
            End If
            If checkDigits.Length = 1 Then
                checkDigits = "0" + checkDigits
            End If

            Return pRefNO & "1" & checkDigits
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds a payment number from pRefNO, the last digit of the Persian year of pFacktordate, its
    ''' three-digit Persian day of year and "4". It then appends two check digits computed from
    ''' those digits, the digits of pValue and the constant 809.
    ''' </summary>
    Public Function GetPayNoByFn4(pRefNO As String, pFacktordate As String, pValue As String) As String
        Try

            Dim divTypeDim As String = ""
            Dim mydate As New Common


            Dim RefNumlist As New List(Of Integer)
            Dim ValueNumList As New List(Of Integer)
            Dim factorNumberList As New List(Of Integer)
            Dim factorNumberList2 As New List(Of Integer)

            '                                 1 1 1 1 1 2
            '1 2 3 4  5 6 7 8 9 0 1 2 3 4  5 6 7 8 9 0 1 2
            'x x x x  x x x x x x x x x x  x x x x x x x x
            '2 1 8 7  3 5 8 2 1 0 1 0 8 0  9 0 9 0 7 5 6 8
            '031                           047 026 458 0 3

            'W X Y Z  M  L  K  J  I  H  G F E D C B A
            '61 59 53  47 43 41 37 31 29 23 19 17 13 11 7 5 3

            Dim myyear As String = (New System.Globalization.PersianCalendar().GetYear(mydate.GetEnglishDate(pFacktordate)) Mod 10).ToString  ' 1394 last number

            Dim itemDate As Date
            itemDate = mydate.GetEnglishDate(pFacktordate)
            ' The day of year, 1..366, is zero-padded to three characters: 5 becomes "005", 45
            ' becomes "045", and 200 stays "200".
            Dim dayOfYear As Integer = New System.Globalization.PersianCalendar().GetDayOfYear(itemDate)
            Dim paddedDayOfYear As String = ""
            If dayOfYear.ToString.Length = 1 Then
                paddedDayOfYear = "00" & dayOfYear
            End If
            If dayOfYear.ToString.Length = 2 Then
                paddedDayOfYear = "0" & dayOfYear
            End If
            If String.IsNullOrWhiteSpace(paddedDayOfYear) Then
                paddedDayOfYear = dayOfYear
            End If

            ' factorNumberList holds 15 weights, so this string may have at most 15 digits, which
            ' limits pRefNO to 10. A longer one produces a negative index and throws.
            Dim RefNumber As String = pRefNO & myyear & paddedDayOfYear & "4"
            For l = 0 To RefNumber.Length - 1
                RefNumlist.Add(Convert.ToInt32(RefNumber.ToCharArray()(l).ToString))
            Next
            Dim RefNumber2 As Long = 809L

            factorNumberList.Add(53)
            factorNumberList.Add(47)
            factorNumberList.Add(43)
            factorNumberList.Add(41)
            factorNumberList.Add(37)
            factorNumberList.Add(31)
            factorNumberList.Add(29)
            factorNumberList.Add(23)
            factorNumberList.Add(19)
            factorNumberList.Add(17)
            factorNumberList.Add(13)
            factorNumberList.Add(11)
            factorNumberList.Add(7)
            factorNumberList.Add(5)
            factorNumberList.Add(3)
            factorNumberList2.Add(61)
            factorNumberList2.Add(59)
            factorNumberList2.Add(53)
            factorNumberList2.Add(47)
            factorNumberList2.Add(43)
            factorNumberList2.Add(41)
            factorNumberList2.Add(37)
            factorNumberList2.Add(31)
            factorNumberList2.Add(29)
            factorNumberList2.Add(23)
            factorNumberList2.Add(19)
            factorNumberList2.Add(17)
            factorNumberList2.Add(13)
            factorNumberList2.Add(11)
            factorNumberList2.Add(7)
            Dim PayNumber As Long = 0
            ' The weight for digit i is factorNumberList(14 - i): the leftmost digit always weighs
            ' 3, the next 5, and so on. Unlike GetPayNo, the sum starts at 0 rather than 53.
            For i = RefNumber.Length - 1 To 0 Step -1
                Dim factor As Integer = RefNumlist(i) * factorNumberList(factorNumberList.Count - 1 - i)
                PayNumber = PayNumber + factor
            Next

            Dim factor2 As Integer = 0
            Dim PayNumber2 As Long = 0
            For l = 0 To pValue.ToString.Length - 1
                ValueNumList.Add(Convert.ToInt32(pValue.ToCharArray()(l).ToString))
            Next

            ' factor2 counts digits from the right, and the index works out to factor2 itself, so
            ' the last digit of pValue weighs 61, the one before it 59, and so on. For example,
            ' pValue "12" gives 2*61 + 1*59 = 181. pValue must be digits only and at most 15 long.
            For i = pValue.ToString.Length - 1 To 0 Step -1
                Dim factor22 As Integer = ValueNumList(i) * factorNumberList2(factorNumberList2.Count - (15 - factor2))
                PayNumber2 = PayNumber2 + factor22
                factor2 = factor2 + 1
            Next

            ' Same Mod 99 and padding as GetPayNo, but the result is RefNumber plus the check
            ' digits, with no extra "1".
            Dim checksum As Integer = Convert.ToInt32((PayNumber + RefNumber2 + PayNumber2) Mod 99)
            Dim checkDigits As String = checksum.ToString
            If checkDigits.Length > 2 Then
                checkDigits = checkDigits.Take(2)
            End If
            If checkDigits.Length = 1 Then
                checkDigits = "0" + checkDigits
            End If
            Return RefNumber & checkDigits
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Queues an SMS for the member whose MemberCore matches, with a link carrying
    ''' pMemberCoreActivityResponse encoded by ESIEnCode. The link is returned even when the member
    ''' has no mobile. If no member matches, the lookup yields Nothing, the mobile check throws, and
    ''' the method returns an empty string with nothing queued.
    ''' </summary>
    Private Function ADDToSendMassgage(pMemberCoreID As Decimal, pMemberCoreActivityResponse As Decimal) As String
        Try
            Dim mydata As New DataAccessLayer.DataModelDataContext

            Dim myenco As New ESIEnCode
            Dim myenco2 As String = ""
            myenco2 = myenco.EncodeNumber(pMemberCoreActivityResponse)

            Dim myLink As String = "http://portal.example/MemberActivityAccept/" & myenco2 & ".aspx"

            Dim myMember As DataAccessLayer.MemberCoreInfo = (From x In mydata.MemberCoreInfos Where x.MemberCore = pMemberCoreID).FirstOrDefault()
            If Not String.IsNullOrWhiteSpace(myMember.Mobile) Then
                Dim myMassage As String = "عضو محترم" & vbCrLf & _
                    "کار نظارت از طرف شرکت نمونه ارجاع شده است لطفا جهت بررسی و تایید آن در کمتر از 24 ساعت به کارتابل مراجعه فرمایید در غیر این کار ارجاعی بصورت خودکار لغو می گردد" & vbCrLf & _
                    "جهت پذیرش بر روی لینک ذیل می توانید کلیک فرمایید" & vbCrLf & myLink
                MemberCoreList.Add(New SmsModel With {.Mobile = myMember.Mobile, .Massage = myMassage})

            End If
            Return myLink
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Runs the given SQL text on a new connection built from the data context's connection string
    ''' and returns the first column of the first row as a Decimal. With no rows the function ends
    ''' without a Return and yields Nothing. A database NULL in that cell becomes empty text and
    ''' fails the conversion.
    ''' </summary>
    Public Function GetDataByAsynchronous(pquery As String) As Nullable(Of Decimal)
        Dim cnn As New SqlConnection
        Try

            Dim mydata As New DataAccessLayer.DataModelDataContext


            ' SqlClient accepts BeginExecuteReader only when Asynchronous Processing is enabled on
            ' the connection string.
            Dim myConnectionString As String = mydata.Connection.ConnectionString & ";Asynchronous Processing=true;"
            cnn.ConnectionString = myConnectionString
            cnn.Open()
            Dim sql As String = pquery
            Dim Test As New SqlClient.SqlCommand(sql, cnn)
            Dim iar As IAsyncResult = Test.BeginExecuteReader(CommandBehavior.SequentialAccess)

            Dim dt As New DataTable
            ' EndExecuteReader is called at once, so the call blocks until the reader is ready and
            ' acts synchronously. The whole result set is loaded before the connection is closed.
            dt.Load(Test.EndExecuteReader(iar), LoadOption.OverwriteChanges)
            cnn.Close()
            cnn.Dispose()
            If dt.Rows.Count > 0 Then
                Return Convert.ToDecimal(dt.Rows(0)(0).ToString)
            End If
        Catch ex As Exception
            ' On failure the connection is disposed before the exception is rethrown, so the
            ' caller still sees the original error.
            cnn.Dispose()
            Throw
        End Try
    End Function
End Class
