' Maps rows of dbo.tblTasavirShenasnameSakhteman for LINQ to SQL, one object per row, with FileID
' as the primary key, a ParvandeID column and a FilePath text column. Setters use the same
' compare, PropertyChanging, assign, PropertyChanged sequence, so a tracking DataContext sees each
' real change and none for repeated equal values.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblTasavirShenasnameSakhteman")> _
Partial Public Class tblTasavirShenasnameSakhteman
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)

    Private _FileID As Integer

    ''' <summary>
    ''' Int NOT NULL but not a key, so many rows may share one ParvandeID; it has the same name as
    ''' the key column of tblShenasnameSakhteman, yet no association attribute links the two here,
    ''' so any join is left to callers.
    ''' </summary>
    Private _ParvandeID As Integer

    Private _FilePath As String

    Public Sub New()
        MyBase.New
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property FileID As Integer
        Get
            Return Me._FileID
        End Get
        Set
            If ((Me._FileID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._FileID = value
                Me.SendPropertyChanged("FileID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL")>  _
    Public Property ParvandeID As Integer
        Get
            Return Me._ParvandeID
        End Get
        Set
            If ((Me._ParvandeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ParvandeID = value
                Me.SendPropertyChanged("ParvandeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(1000) text; the class only stores the path string and never opens or checks the
    ''' file it names.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FilePath", DbType:="NVarChar(1000)")>  _
    Public Property FilePath As String
        Get
            Return Me._FilePath
        End Get
        Set
            If (String.Equals(Me._FilePath, value) = false) Then
                Me.SendPropertyChanging
                Me._FilePath = value
                Me.SendPropertyChanged("FilePath")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same guard as SendPropertyChanged: nothing is raised when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
