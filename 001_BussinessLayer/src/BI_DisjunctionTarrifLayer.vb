Imports System.Globalization
Imports DataAccessLayer

''' <summary>
''' Tariff lookup by area (metraj) range and tariff year.
''' </summary>
Public Class BI_DisjunctionTarrifLayer : Inherits ObjectLayer(Of BI_DisjunctionTarrif) : Implements IDisposable

    ''' <summary>
    ''' Returns the tariff whose MinMetraj to MaxMetraj range contains pMetraj for the current year.
    ''' Returns Nothing for unparsable input or when no row matches.
    ''' </summary>
    Public Function GetPriceValue(ByVal pMetraj As String) As BI_DisjunctionTarrif
        Try
            Dim metraj As Decimal
            ' Parsed with the invariant culture: "1,250.5" gives 1250.5, and "12,5" gives 125
            ' because the comma is read as grouping.
            If Not Decimal.TryParse(pMetraj, NumberStyles.Number, CultureInfo.InvariantCulture, metraj) Then Return Nothing
            ' BETWEEN includes both ends, so a boundary value matches. The year is the first
            ' slash-separated part of Today.
            Dim ss = "select ID from Disjunction.BI_DisjunctionTarrif  where " & metraj.ToString(CultureInfo.InvariantCulture) & " between MinMetraj and MaxMetraj and YearTarrif=" _
            & GeneralObject.Today.Split("/")(0)
            Dim ob As Object = GeneralRule.ExecuteScaller(ss)
            If ob Is Nothing Then Return Nothing

            ' On a match, the full row is loaded through GetOne, and this layer's PropertyObject
            ' is returned.
            If Not String.IsNullOrWhiteSpace(ob.ToString) Then
                Me.GetOne(ob)
                Return Me.PropertyObject
            End If

            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function
#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean), which is the  
    ' Overloads of Dispose() method for the class.
    Public Sub New()
        MyBase.New(0, "BI_DisjunctionTarrif")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "BI_DisjunctionTarrif")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "BI_DisjunctionTarrif", PUserID)
    End Sub
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
