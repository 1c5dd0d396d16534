''' <summary>
''' Pairs a plain record of one group project type row with a class of column metadata for the same
''' columns. BI_GroupProjectTypeEntity holds the values, with TbName preset to the schema-qualified
''' table name. BI_GroupProjectType's constructor fills one ClsColumn per column and ends with
''' SetSetting, which overrides the ID flags. Apart from TbName, the entity's property names and the
''' metadata's ColEngName values are the same thirteen names, so a value and its column description
''' share a name.
''' </summary>
Public Class BI_GroupProjectTypeEntity

    ''' <summary>
    ''' This is only a default table name; because it is a settable property, an instance can be
    ''' given a different table.
    ''' </summary>
    Public Property TbName As String = "dbo.BI_GroupProjectType"
    ''' <summary>
    ''' The ID is a Short, so it cannot hold values above 32767; the metadata side only records this
    ''' column as numeric.
    ''' </summary>
    Public Property ID As Short
    Public Property Description As String
    ''' <summary>
    ''' The floor and metraj limits come in Min/Max pairs held as plain Integer values, and this
    ''' class applies no check between a minimum and its maximum.
    ''' </summary>
    Public Property MinFloor As Integer
    Public Property MaxFloor As Integer
    Public Property MinMetraj As Integer
    Public Property MaxMetraj As Integer
    Public Property Modifier As Integer
    ''' <summary>
    ''' Dates are kept as String, which matches the "string" DefineType given to the date columns in
    ''' the metadata class.
    ''' </summary>
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String
    Public Property IndexNumber As Integer
    Public Property MW_BaseGroupProjectType As Short
    ''' <summary>
    ''' This value is Decimal on the entity, while the metadata only says numeric, so fractional
    ''' counts fit here.
    ''' </summary>
    Public Property TaskCoffCount As Decimal

End Class
''' <summary>
''' This class holds the column metadata for BI_GroupProjectType rows; each ClsColumn property below
''' is configured once, in New.
''' </summary>
Public Class BI_GroupProjectType
    Inherits BaseDataInfo

    Public Sub New()

        '-----------------------------------------------------------------------------------ID
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' SetSetting overrides this later, setting Visible to True and ShowInGrid to False for
            ' ID.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        'This => Description
        '------------------------------------------------------------------
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        'This => MinFloor
        '------------------------------------------------------------------
        With MinFloor
            .ColEngName = "MinFloor"
            .ColFrsName = "حداقل سقف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        'This => MaxFloor
        '------------------------------------------------------------------
        With MaxFloor
            .ColEngName = "MaxFloor"
            .ColFrsName = "حداکثرسقف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        'This => MinMetraj
        '------------------------------------------------------------------
        With MinMetraj
            .ColEngName = "MinMetraj"
            .ColFrsName = "حداقل متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        'This => MaxMetraj
        '------------------------------------------------------------------
        With MaxMetraj
            .ColEngName = "MaxMetraj"
            .ColFrsName = "حداکثرمتراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With



        'This => Modifier
        '------------------------------------------------------------------
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            ' Modifier, ModifiedDate, Creator and CreatedDate are visible but never set
            ' ShowInGrid, so their grid flag stays at the ClsColumn default.
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        'This => ModifiedDate
        '------------------------------------------------------------------
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        'This => Creator
        '------------------------------------------------------------------
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        'This => CreatedDate
        '------------------------------------------------------------------
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        'This => IndexNumber
        '------------------------------------------------------------------
        With IndexNumber
            .ColEngName = "IndexNumber"
            .ColFrsName = "شماره الویت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        'This => MW_BaseGroupProjectType
        '------------------------------------------------------------------
        With MW_BaseGroupProjectType
            .ColEngName = "MW_BaseGroupProjectType"
            .ColFrsName = "نوع گروه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' This is the only column of this type flagged as a foreign key, and it is typed
            ' numeric like the Short it maps to on the entity.
            .IsForignKey = True
        End With

        'This => TaskCoffCount
        '------------------------------------------------------------------
        With TaskCoffCount
            .ColEngName = "TaskCoffCount"
            .ColFrsName = "تعدادکار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' This call runs after every With block so that its ID settings are the final ones.
        Me.SetSetting()
    End Sub


    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

#Region "Attributes"

    ''' <summary>
    ''' Initializers create these before the constructor body runs, which is why New can configure
    ''' them without creating them first.
    ''' </summary>
    Public Property ID As ClsColumn = New ClsColumn
    Public Property Description As ClsColumn = New ClsColumn
    Public Property MinFloor As ClsColumn = New ClsColumn
    Public Property MaxFloor As ClsColumn = New ClsColumn
    Public Property MinMetraj As ClsColumn = New ClsColumn
    Public Property MaxMetraj As ClsColumn = New ClsColumn
    Public Property Modifier As ClsColumn = New ClsColumn
    Public Property ModifiedDate As ClsColumn = New ClsColumn
    Public Property Creator As ClsColumn = New ClsColumn
    Public Property CreatedDate  As ClsColumn = New ClsColumn
    Public Property IndexNumber  As ClsColumn = New ClsColumn
    Public Property MW_BaseGroupProjectType  As ClsColumn = New ClsColumn
    Public Property TaskCoffCount  As ClsColumn = New ClsColumn

#End Region

End Class
