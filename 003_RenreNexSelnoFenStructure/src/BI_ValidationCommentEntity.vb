Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' Plain row holder for dbo.BI_ValidationComment. TbName is schema-qualified and settable. ID reads
''' 0 and the strings read Nothing until assigned.
''' </summary>
Public Class BI_ValidationCommentEntity

    ''' <summary>
    ''' The default is schema-qualified; the setter stores any value as given, including Nothing or
    ''' a name without the dbo prefix, and TbName then returns that value.
    ''' </summary>
    Private M_TbName As String = "dbo.BI_ValidationComment"

    Property TbName() As String
        Get
            Return M_TbName
        End Get

        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' An Integer field starts at 0, so a row whose ID was never set cannot be told apart from one
    ''' explicitly set to 0.
    ''' </summary>
    Private M_ID As Integer

    Property ID() As Integer
        Get
            Return M_ID
        End Get

        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property

    Private M_Description As String

    ''' <summary>
    ''' The getter and setter store the value unchanged, with no trimming, length limit or null
    ''' check.
    ''' </summary>
    Property Description() As String
        Get
            Return M_Description
        End Get

        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property

    Private M_EntityCode As String

    ''' <summary>
    ''' Like Description, EntityCode keeps whatever string is assigned and stays Nothing until set.
    ''' </summary>
    Property EntityCode() As String
        Get
            Return M_EntityCode
        End Get

        Set(ByVal value As String)
            M_EntityCode = value
        End Set
    End Property

End Class
