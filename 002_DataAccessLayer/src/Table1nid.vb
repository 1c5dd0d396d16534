' Maps each row of dbo.Table1nid to an object for LINQ to SQL. Each column has one private field,
' named as the Storage of its Column attribute, so the data context fills the fields directly when
' reading rows rather than calling the setters. The class raises no change notifications. No
' column is marked as primary key, and LINQ to SQL cannot submit inserts, updates or deletes for
' an entity type without one, so changes made to these objects are not written back through the
' data context.
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.Table1nid")> _
Public Class Table1nid

    ''' <summary>
    ''' Nullable so that a NULL in the Float column can be held; Float maps to Double, so values
    ''' round-trip as binary floating point.
    ''' </summary>
    Private _ID As System.Nullable(Of Double)

    Private _Address As String

    Private _owner As String

    Private _clase As String

    Private _cn1 As String

    Private _cn2 As String

    Private _cn3 As String

    Private _cn4 As String

    Private _cn5 As String

    Private _cn6 As String

    Private _cn7 As String

    Private _roofno As String

    Private _Infrastructure As String

    Private _nroof As String

    Private _nMasahat As String

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create an instance for each row it
    ''' reads.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Mapped as a plain column, not as a key, so the data context does not use it to tell rows
    ''' apart.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="Float")> _
    Public Property ID() As System.Nullable(Of Double)
        Get
            Return Me._ID
        End Get
        Set(value As System.Nullable(Of Double))
            ' Nullable Equals counts two empty values as equal, so assigning Nothing over Nothing,
            ' or 2.5 over 2.5, leaves the field as it is.
            If (Me._ID.Equals(value) = false) Then
                Me._ID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The string columns from here on all follow this shape: NVarChar(255) in the database, while
    ''' the setter checks no length.
    ''' </summary>
    <Column(Storage:="_Address", DbType:="NVarChar(255)")> _
    Public Property Address() As String
        Get
            Return Me._Address
        End Get
        Set(value As String)
            ' Shared String.Equals compares ordinally and accepts Nothing on either side: "abc"
            ' over "ABC" counts as a change and is written, while Nothing over Nothing is skipped.
            If (String.Equals(Me._Address, value) = false) Then
                Me._Address = value
            End If
        End Set
    End Property

    <Column(Storage:="_owner", DbType:="NVarChar(255)")> _
    Public Property owner() As String
        Get
            Return Me._owner
        End Get
        Set(value As String)
            If (String.Equals(Me._owner, value) = false) Then
                Me._owner = value
            End If
        End Set
    End Property

    <Column(Storage:="_clase", DbType:="NVarChar(255)")> _
    Public Property clase() As String
        Get
            Return Me._clase
        End Get
        Set(value As String)
            If (String.Equals(Me._clase, value) = false) Then
                Me._clase = value
            End If
        End Set
    End Property

    <Column(Storage:="_cn1", DbType:="NVarChar(255)")> _
    Public Property cn1() As String
        Get
            Return Me._cn1
        End Get
        Set(value As String)
            If (String.Equals(Me._cn1, value) = false) Then
                Me._cn1 = value
            End If
        End Set
    End Property

    <Column(Storage:="_cn2", DbType:="NVarChar(255)")> _
    Public Property cn2() As String
        Get
            Return Me._cn2
        End Get
        Set(value As String)
            If (String.Equals(Me._cn2, value) = false) Then
                Me._cn2 = value
            End If
        End Set
    End Property

    <Column(Storage:="_cn3", DbType:="NVarChar(255)")> _
    Public Property cn3() As String
        Get
            Return Me._cn3
        End Get
        Set(value As String)
            If (String.Equals(Me._cn3, value) = false) Then
                Me._cn3 = value
            End If
        End Set
    End Property

    <Column(Storage:="_cn4", DbType:="NVarChar(255)")> _
    Public Property cn4() As String
        Get
            Return Me._cn4
        End Get
        Set(value As String)
            If (String.Equals(Me._cn4, value) = false) Then
                Me._cn4 = value
            End If
        End Set
    End Property

    <Column(Storage:="_cn5", DbType:="NVarChar(255)")> _
    Public Property cn5() As String
        Get
            Return Me._cn5
        End Get
        Set(value As String)
            If (String.Equals(Me._cn5, value) = false) Then
                Me._cn5 = value
            End If
        End Set
    End Property

    <Column(Storage:="_cn6", DbType:="NVarChar(255)")> _
    Public Property cn6() As String
        Get
            Return Me._cn6
        End Get
        Set(value As String)
            If (String.Equals(Me._cn6, value) = false) Then
                Me._cn6 = value
            End If
        End Set
    End Property

    <Column(Storage:="_cn7", DbType:="NVarChar(255)")> _
    Public Property cn7() As String
        Get
            Return Me._cn7
        End Get
        Set(value As String)
            If (String.Equals(Me._cn7, value) = false) Then
                Me._cn7 = value
            End If
        End Set
    End Property

    <Column(Storage:="_roofno", DbType:="NVarChar(255)")> _
    Public Property roofno() As String
        Get
            Return Me._roofno
        End Get
        Set(value As String)
            If (String.Equals(Me._roofno, value) = false) Then
                Me._roofno = value
            End If
        End Set
    End Property

    <Column(Storage:="_Infrastructure", DbType:="NVarChar(255)")> _
    Public Property Infrastructure() As String
        Get
            Return Me._Infrastructure
        End Get
        Set(value As String)
            If (String.Equals(Me._Infrastructure, value) = false) Then
                Me._Infrastructure = value
            End If
        End Set
    End Property

    <Column(Storage:="_nroof", DbType:="NVarChar(255)")> _
    Public Property nroof() As String
        Get
            Return Me._nroof
        End Get
        Set(value As String)
            If (String.Equals(Me._nroof, value) = false) Then
                Me._nroof = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last mapped column; like the rest it is kept as raw text with no parsing or validation, so
    ''' any interpretation of its contents falls to callers.
    ''' </summary>
    <Column(Storage:="_nMasahat", DbType:="NVarChar(255)")> _
    Public Property nMasahat() As String
        Get
            Return Me._nMasahat
        End Get
        Set(value As String)
            If (String.Equals(Me._nMasahat, value) = false) Then
                Me._nMasahat = value
            End If
        End Set
    End Property
End Class
