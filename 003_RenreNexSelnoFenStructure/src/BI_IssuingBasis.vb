''' <summary>
''' Holds an issuing basis row and its column metadata. The entity carries TbName, ID, Description
''' and EntityCode. BI_IssuingBasis also describes MW_MemberCoreType, a visible, grid-shown
''' foreign-key column typed string that has no property on the entity. The constructor fills each
''' ClsColumn and then calls SetSetting, which leaves ID visible but out of the grid.
''' </summary>
Public Class BI_IssuingBasisEntity

    Public Property TbName As String = "dbo.BI_IssuingBasis"
    ''' <summary>
    ''' The ID is a Short, so it cannot exceed 32767.
    ''' </summary>
    Public Property ID As Short
    Public Property Description As String
    Public Property EntityCode As String
End Class
Public Class BI_IssuingBasis
    Inherits BaseDataInfo


    Public Sub New()
        'This => ID
        '------------------------------------------------------------------
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        'This => Description
        '------------------------------------------------------------------
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        'This => EntityCode
        '------------------------------------------------------------------
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        'This => MW_MemberCoreType
        '------------------------------------------------------------------
        With MW_MemberCoreType
            .ColEngName = "MW_MemberCoreType"
            .ColFrsName = "نوع عضویت"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            ' DefineType is string here, while BI_IssuingBasic records a column of the same name
            ' as numeric and hidden.
            .IsForignKey = True
        End With

        ' This call is kept last so that its ID settings override the ID With block above.
        Me.SetSetting()
    End Sub

    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

#Region "Attributes"

    Public Property ID As ClsColumn = New ClsColumn
    Public Property Description As ClsColumn = New ClsColumn
    Public Property EntityCode As ClsColumn = New ClsColumn
    Public Property MW_MemberCoreType As ClsColumn = New ClsColumn

#End Region


End Class
