' Highlights text-entry controls with a yellow background while they hold focus, by attaching
' GotFocus and LostFocus handlers. FocuseSetting walks a container tree recursively and wires each
' child whose name contains "txt". FocuseSettingOne wires a single control. Both skip controls
' whose background is already the (192,192,255) color.
Imports System.Windows.Forms
Imports System.Xml.XPath

Public Class BinderSetting

    Private Sub txt_GotFocus(sender As System.Object, e As System.EventArgs)
        sender.BackColor = Color.Yellow

    End Sub

    Private Sub txt_LostFocus(sender As System.Object, e As System.EventArgs)
        ' Losing focus sets a fixed color rather than restoring whatever color the control had
        ' before.
        sender.BackColor = Color.FromArgb(-1)
    End Sub
    Public Sub FocuseSettingOne(item As Control)
        Try
            Dim enable As Boolean = False
            enable = Not item.BackColor = Color.FromArgb(192, 192, 255)
            If enable Then
                AddHandler item.GotFocus, AddressOf txt_GotFocus
                AddHandler item.LostFocus, AddressOf txt_LostFocus
            End If
        Catch ex As Exception

        End Try

    End Sub
    Public Sub FocuseSetting(ByVal PControl As Control)
        Try

            Dim enable As Boolean = False

            For Each item As Control In From c As Control In PControl.Controls Where c.Name.Contains("txt")
                enable = item.Enabled
                enable = Not item.BackColor = Color.FromArgb(192, 192, 255)
                If enable Then
                    AddHandler item.GotFocus, AddressOf txt_GotFocus
                    AddHandler item.LostFocus, AddressOf txt_LostFocus
                End If
            Next

            ' Recursion reaches txt controls nested at any depth.
            For Each Item1 As Control In From c As Control In PControl.Controls Where c.HasChildren = True
                FocuseSetting(Item1)
            Next

        Catch ex As Exception

        End Try
    End Sub
End Class
