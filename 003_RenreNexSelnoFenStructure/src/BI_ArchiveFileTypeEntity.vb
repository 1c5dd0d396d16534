''' <summary>
''' Holds one archive-file-type row as typed properties. The table name defaults to the
''' schema-qualified dbo.BI_ArchiveFileType, and callers can reassign it through TbName. ID and the
''' two type keys are Short, so no value above 32767 fits.
''' </summary>
Public Class BI_ArchiveFileTypeEntity
    Private M_TbName As String = "dbo.BI_ArchiveFileType"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set

    End Property

    Public Property ID As Short
    Public Property Description As String
    Public Property MW_FilesType As Short
    Public Property MW_BaseGroupProjectType As Short
    Public Property EntityCode As String
    Public Property Modifier As Int32
    Public Property ModifiedDate As String
    Public Property Creator As Int32
    Public Property CreatedDate As String

End Class
