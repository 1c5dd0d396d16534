''' <summary>
''' Defines the record for an issuing basic row and its column metadata. The entity's properties
''' match the ClsColumn properties one for one, apart from TbName, which is preset to the
''' schema-qualified table name. Unlike the other metadata classes in this set, every caption equals
''' the column's English name, and no column except ID sets ShowInGrid. The constructor ends with
''' SetSetting, which leaves ID visible but out of the grid.
''' </summary>
Public Class BI_IssuingBasicEntity
    Public Property TbName As String = "dbo.BI_IssuingBasic"
    ''' <summary>
    ''' The ID is a Short, so the largest value it can hold is 32767.
    ''' </summary>
    Public Property ID As Short
    Public Property Description As String
    Public Property EntityCode As String
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String
    ''' <summary>
    ''' This is a Short, matching the numeric DefineType recorded for this column.
    ''' </summary>
    Public Property MW_MemberCoreType As Short

End Class
Public Class BI_IssuingBasic
    Inherits BaseDataInfo


    Public Sub New()
        'This => ID
        '------------------------------------------------------------------
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This is not the final value, because SetSetting switches ID to visible after all the
            ' With blocks have run.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        'This => Description
        '------------------------------------------------------------------
        With Description
            .ColEngName = "Description"
            ' In this class ColFrsName repeats ColEngName for every column instead of holding a
            ' separate caption.
            .ColFrsName = "Description"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        'This => EntityCode
        '------------------------------------------------------------------
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "EntityCode"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        'This => Modifier
        '------------------------------------------------------------------
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        'This => ModifiedDate
        '------------------------------------------------------------------
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        'This => Creator
        '------------------------------------------------------------------
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        'This => CreatedDate
        '------------------------------------------------------------------
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        'This => MW_MemberCoreType
        '------------------------------------------------------------------
        With MW_MemberCoreType
            .ColEngName = "MW_MemberCoreType"
            .ColFrsName = "MW_MemberCoreType"
            ' This is the only foreign key here and the only column besides ID that starts hidden;
            ' nothing later changes it, so it stays Visible False.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' This call must come after the With blocks, since it overwrites the ID flags they set.
        Me.SetSetting()
    End Sub


    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub


#Region "Attributes"

    ''' <summary>
    ''' Each ClsColumn is created by its initializer before New runs, so the With blocks configure
    ''' existing objects.
    ''' </summary>
    Public Property ID As ClsColumn = New ClsColumn
    Public Property Description As ClsColumn = New ClsColumn
    Public Property EntityCode As ClsColumn = New ClsColumn
    Public Property Modifier As ClsColumn = New ClsColumn
    Public Property ModifiedDate As ClsColumn = New ClsColumn
    Public Property Creator As ClsColumn = New ClsColumn
    Public Property CreatedDate As ClsColumn = New ClsColumn
    Public Property MW_MemberCoreType As ClsColumn = New ClsColumn

#End Region

End Class
