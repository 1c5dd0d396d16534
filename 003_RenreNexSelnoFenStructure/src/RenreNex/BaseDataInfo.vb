Imports RenreNex.SelnoFenStructure
Imports System.Reflection
Namespace Global.RenreNex
''' <summary>
''' Base for the column-description classes; GeneralObjects casts each of them to this type to ask
''' which properties belong in a query.
''' </summary>
Public MustInherit Class BaseDataInfo
    ''' <summary>
    ''' Looks up PColumnName as a property of the runtime type. It returns False when no such
    ''' property exists. Otherwise it returns the column's ReportVisible flag in report mode, or its
    ''' Visible flag in normal mode.
    ''' </summary>
    Public Overridable Function FilterColumn(ByVal PColumnName As String,Optional ByVal ReportMode As Boolean = False) As Boolean
        Try
            Dim m As New StackFrame()
            Dim AssemblyLayer1 As [Assembly] = System.Reflection.Assembly.GetExecutingAssembly()
            Dim mEntity As Object
            mEntity = AssemblyLayer1.CreateInstance("RenreNex.SelnoFenStructure." & Me.GetType().Name & "Entity")
            Dim mTableName As String = mEntity.TbName.Split(".")(1)
            Dim mprpty As PropertyInfo = Me.GetType().GetProperty(PColumnName)
            If mprpty Is Nothing Then Return False
            If ReportMode Then
                If Not CType(mprpty.GetValue(Me, Nothing), ClsColumn).ReportVisible = True Then
                    Return False
                End If
                Return True
            Else
                ' ReportMode is always False in this branch, so the result depends only on
                ' Visible.
                If ((Not CType(mprpty.GetValue(Me, Nothing), ClsColumn).Visible) And (ReportMode = False)) Then
                    Return False
                Else
                    Return True
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
End Namespace
