Option Compare Text
Imports System.Linq
Imports DataAccessLayer
Imports System.Collections

Public Class ESIEnCode
    ''' <summary>
    ''' Digit-to-letter table used in both directions: encoding looks up keys, and decoding scans
    ''' the values for a match. Under Option Compare Text that value match ignores case, so "e"
    ''' decodes the same as "E".
    ''' </summary>
    Private DictionaryNumericToLetter As Hashtable

    Private Sub Fill()
        DictionaryNumericToLetter = New Hashtable
        DictionaryNumericToLetter.Add(0, "E")
        DictionaryNumericToLetter.Add(1, "A")
        DictionaryNumericToLetter.Add(2, "B")
        DictionaryNumericToLetter.Add(3, "F")
        DictionaryNumericToLetter.Add(4, "H")
        DictionaryNumericToLetter.Add(5, "G")
        DictionaryNumericToLetter.Add(6, "C")
        DictionaryNumericToLetter.Add(7, "Z")
        DictionaryNumericToLetter.Add(8, "K")
        DictionaryNumericToLetter.Add(9, "D")
    End Sub

    Public Sub New()
        Fill()
    End Sub
    ''' <summary>
    ''' Each character of num.ToString is turned into a digit and replaced by its letter, so 12
    ''' becomes "AB" and 905 becomes "DEG". A sign or decimal separator fails Convert.ToInt32, and
    ''' that exception reaches the caller because nothing here catches it.
    ''' </summary>
    Public Function EncodeNumber(num As Decimal) As String
        Dim result As String = ""

        If DictionaryNumericToLetter Is Nothing Then
            Fill()
        End If
        If DictionaryNumericToLetter.Count = 0 Then
            Fill()
        End If

        For Each c As Char In num.ToString.ToCharArray
            Dim selectedChar As String = c
            If String.IsNullOrWhiteSpace(selectedChar) Then
                'nothing
            Else
                result = result & DictionaryNumericToLetter(Convert.ToInt32(selectedChar))
            End If
        Next
        Return result
    End Function

    Public Function DecodeNumber(str As String) As Decimal
        Try
            Dim result As String = ""
            Dim query As IEnumerable(Of DictionaryEntry)
            If DictionaryNumericToLetter Is Nothing Then
                Fill()
            End If
            If DictionaryNumericToLetter.Count = 0 Then
                Fill()
            End If
            For Each c As Char In str.ToCharArray
                Dim selectedChar As String = c
                query = From de As DictionaryEntry In DictionaryNumericToLetter.OfType(Of DictionaryEntry)() _
                        Where de.Value = selectedChar
                If query IsNot Nothing Then
                    ' With no matching letter, FirstOrDefault gives an empty entry whose Key is
                    ' Nothing, so Key.ToString throws and the method returns 0.
                    Dim ddd As DictionaryEntry = query.FirstOrDefault
                    result = result & ddd.Key.ToString
                End If
            Next

            ' The digits are rebuilt as text, so "AB" gives "12" and then 12. Empty input fails
            ' this conversion and also returns 0, the same result as decoding "E".
            Return Convert.ToDecimal(result)
        Catch ex As Exception
            Return 0
        End Try
    End Function

End Class
