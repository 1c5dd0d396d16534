' Builds a seven-part, dash-separated code from the district, region, block, house, building,
' apartment and shop text boxes and raises Search with it, or raises PreSearch with a separate
' pre-code. Pressing Enter in a box fills it with "0" when empty and moves focus to the next box.
' Enter in the shop box runs the same search as the button. Subscribers handle the two events, and
' ResetNID clears the seven boxes.
Imports System.Windows.Forms

Public Class UINID
    ''' <summary>
    ''' Besides the combined code, this passes the raw text of the first four boxes, which is
    ''' untrimmed and may be empty.
    ''' </summary>
    Public Event Search(ByVal pNosaziCode As String, ByVal pDistrict As String, ByVal pRegion As String, ByVal pBlock As String, ByVal pHouse As String)
    Public Event PreSearch(ByVal pPreNID As String)
    
    ''' <summary>
    ''' Each box contributes its trimmed text, or "0" when it is blank or whitespace, so district 12
    ''' with region 3 and nothing else gives "12-3-0-0-0-0-0". No return type is declared, so the
    ''' string comes back as Object.
    ''' </summary>
    Private Function GenerateNID()
        Dim nid As String = ""
        If String.IsNullOrWhiteSpace(Me.txtDistrict1.Text) Then
            nid = "0"
        Else
            nid = Me.txtDistrict1.Text.Trim
        End If

        If String.IsNullOrWhiteSpace(Me.txtRegion1.Text) Then
            nid += "-0"
        Else
            nid += "-" + Me.txtRegion1.Text.Trim
        End If

        If String.IsNullOrWhiteSpace(Me.txtBlock1.Text) Then
            nid += "-0"
        Else
            nid += "-" + Me.txtBlock1.Text.Trim
        End If

        If String.IsNullOrWhiteSpace(Me.txtHouse1.Text) Then
            nid += "-0"
        Else
            nid += "-" + Me.txtHouse1.Text.Trim
        End If

        If String.IsNullOrWhiteSpace(Me.txtBuilding1.Text) Then
            nid += "-0"
        Else
            nid += "-" + Me.txtBuilding1.Text.Trim
        End If

        If String.IsNullOrWhiteSpace(Me.txtApartment1.Text) Then
            nid += "-0"
        Else
            nid += "-" + Me.txtApartment1.Text.Trim
        End If

        If String.IsNullOrWhiteSpace(Me.txtShop1.Text) Then
            nid += "-0"
        Else
            nid += "-" + Me.txtShop1.Text.Trim
        End If

        Return nid
    End Function

    ''' <summary>
    ''' Clears the seven boxes so the next GenerateNID sees them all as blank; the pre-code box
    ''' keeps its text.
    ''' </summary>
    Public Sub ResetNID()
        Me.txtDistrict1.Text = ""
        Me.txtRegion1.Text = ""
        Me.txtBlock1.Text = ""
        Me.txtHouse1.Text = ""
        Me.txtBuilding1.Text = ""
        Me.txtApartment1.Text = ""
        Me.txtShop1.Text = ""
    End Sub

    Private Sub txtDistrict1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDistrict1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' sender is used late-bound. Only an exactly empty box is filled, so a whitespace-only
            ' box stays as it is and GenerateNID later treats it as "0".
            If sender.text = "" Then sender.text = "0"
            
            Me.txtRegion1.Focus()
        End If
    End Sub

    Private Sub txtRegion1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRegion1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If sender.text = "" Then sender.text = "0"
            Me.txtBlock1.Focus()
        End If
    End Sub

    Private Sub txtBlock1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBlock1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If sender.text = "" Then sender.text = "0"
            Me.txtHouse1.Focus()
        End If
    End Sub

    Private Sub txtHouse1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHouse1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If sender.text = "" Then sender.text = "0"
            Me.txtBuilding1.Focus()
        End If
    End Sub

    Private Sub txtBuilding1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuilding1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If sender.text = "" Then sender.text = "0"
            Me.txtApartment1.Focus()
        End If
    End Sub

    Private Sub txtApartment1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtApartment1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If sender.text = "" Then sender.text = "0"
            Me.txtShop1.Focus()
        End If
    End Sub

    Private Sub txtShop1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtShop1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If sender.text = "" Then sender.text = "0"
            ' The button handler is reused here with Nothing for both arguments, which it never
            ' reads.
            Me.SimpleButton6_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub SimpleButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton6.Click
        Try
            Dim NID As String = GenerateNID()
            ' All-blank input raises nothing. Boxes holding "0", whether typed or filled in by
            ' Enter, produce this same value and are also skipped.
            If NID = "0-0-0-0-0-0-0" Then Return

            ' Any exception from building the code or from a subscriber's handler ends in the
            ' empty Catch below.
            RaiseEvent Search(NID, txtDistrict1.Text, txtRegion1.Text, txtBlock1.Text, txtHouse1.Text)

        Catch ex As Exception

        End Try
    End Sub
    Private Sub BtnPreCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreCode.Click
        Try
            Dim preCode As String = txtPreCode.Text
            ' Or evaluates both comparisons. Empty text and "0" raise nothing, but whitespace or
            ' padded text is passed on exactly as typed.
            If preCode = "" Or preCode = "0" Then Return

            RaiseEvent PreSearch(preCode)

        Catch ex As Exception

        End Try
    End Sub

End Class
