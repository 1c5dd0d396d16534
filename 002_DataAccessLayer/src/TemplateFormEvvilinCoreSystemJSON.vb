' Maps a table holding one JSON text per row, tied by a nullable decimal column to a
' FormEvvilinCoreSystem record, for LINQ to SQL. Column setters notify the DataContext before and
' after each real change so the edit is tracked. One extra property sits outside the mapping.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' Maps dbo.TemplateFormEvvilinCoreSystemJSON. Setters raise change events only on a real change, so
''' assigning the same value leaves the row unmarked.
''' </summary>
<Table(Name:="dbo.TemplateFormEvvilinCoreSystemJSON")> _
Public Class TemplateFormEvvilinCoreSystemJSON
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _ID As Decimal

    Private _FormEvvilinCoreSystem As Nullable(Of Decimal)

    Private _JSONVal As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Filled by the database on insert and read back through AutoSync.OnInsert; until
    ''' SubmitChanges it holds 0.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If (Me._ID <> value) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_FormEvvilinCoreSystem", DbType:="Decimal(36,0)")> _
    Public Property FormEvvilinCoreSystem() As Nullable(Of Decimal)
        Get
            Return Me._FormEvvilinCoreSystem
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._FormEvvilinCoreSystem.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._FormEvvilinCoreSystem = value
                Me.SendPropertyChanged("FormEvvilinCoreSystem")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(MAX) lets the text grow past the 250-character limit of the other string columns
    ''' here. The ordinal String.Equals check compares the whole text, so a reformatted but
    ''' equivalent JSON still counts as a change.
    ''' </summary>
    <Column(Storage:="_JSONVal", DbType:="NVarChar(MAX)")> _
    Public Property JSONVal() As String
        Get
            Return Me._JSONVal
        End Get
        Set(value As String)
            If (String.Equals(Me._JSONVal, value) = False) Then
                Me.SendPropertyChanging()
                Me._JSONVal = value
                Me.SendPropertyChanged("JSONVal")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    ''' <summary>
    ''' Has no Column attribute, so LINQ to SQL neither loads nor saves it and it raises no change
    ''' events. It lives only on the in-memory object and starts as Nothing on each load.
    ''' </summary>
    Public Property Extra_Description As String

End Class
