' A user control with an entity code box that can fill in the next code for a business object
' type. On load it reads the parent form's ObjectBussinessName property through reflection and
' decides whether the generate button shows. The button shows only when that type's EntityCode
' property is not a string, and then the box takes numeric input. Clicking the button, or calling
' EntityCode from outside, fetches the next code while the button is visible.
Imports DataAccessLayer
Imports BussinessLayer
Public Class UIEntityCode
    Private _ObjectName As String
    Property ObjectBusinessName() As String
        Get
            Return _ObjectName
        End Get
        Set(ByVal value As String)
            _ObjectName = value

        End Set
    End Property
    Property Text() As String
        Get
            Return txtEntityCode.Text
        End Get
        Set(ByVal value As String)
            txtEntityCode.Text = value
        End Set
    End Property

Public  Sub EntityCode()
Try
' An empty object name means there is nothing to generate, so the method returns and leaves the
' text unchanged.
If _ObjectName="" then
return
end if

' Button visibility stands for a non-string code, so string codes are never overwritten here.
if Button2.Visible  then
txtEntityCode.Text = BussinessLayer.GeneralObject.GetNextEntityCode(_ObjectName)
end if
 

Catch ex As Exception

System.Windows.Forms.MessageBox.Show(ex.Message)
End Try
    
End Sub
  Private Sub ButtonShow()
Try
If _ObjectName="" then
return
end if
' The button is hidden and the mask cleared before the lookup, so a failed lookup leaves the
' button hidden.
Button2.Visible =false
   txtEntityCode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
Dim objCommon As New Common 
Dim obj As Object = objCommon.CreateInsnatnceObjectFromSprcified(_ObjectName)
If  Not obj Is Nothing then
If obj.GetType.GetProperty("EntityCode").PropertyType.ToString() <> "System.String" Then
    Button2.Visible = True
    txtEntityCode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric 
End If
End if
Catch ex As Exception
' Any reflection failure, such as the type lacking an EntityCode property, falls back to showing
' zero.
txtEntityCode.Text = "0"
End Try
  
End Sub
Private Sub UIEntityCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
  
    If Not Me.ParentForm Is Nothing Then
        ' Without that property on the parent, ButtonShow is skipped, so the button and mask keep
        ' their designer settings.
        If Not Me.ParentForm.GetType.GetProperty("ObjectBussinessName") Is Nothing Then
            _ObjectName = Me.ParentForm.GetType.GetProperty("ObjectBussinessName").GetValue(Me.ParentForm, Nothing)
            ButtonShow()
        End If
    End If

End Sub

Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    EntityCode()
End Sub
End Class
