' Maps one row of the dbo.ESISetting table for LINQ to SQL: a database-generated integer key and
' two nullable bit flags. Each setter compares the new value with the stored one. Only when they
' differ does it raise PropertyChanging before writing the field and PropertyChanged with the
' property name after. This order lets a DataContext that tracks the object see the original value
' before it is overwritten.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ESISetting")> _
Public Class ESISetting
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _ID As Integer

    Private _EducationBaseOnEducationCollection As System.Nullable(Of Boolean)

    Private _DeleteMemberCoreRegionBaseOnRegionEndDate As System.Nullable(Of Boolean)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The key is an IDENTITY column, so the database supplies it on insert, and AutoSync.OnInsert
    ''' copies the generated value back into _ID after the insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(value As Integer)
            ' Assigning the value already held raises no events, so the object is not reported as
            ' changed.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EducationBaseOnEducationCollection", DbType:="Bit")> _
    Public Property EducationBaseOnEducationCollection() As System.Nullable(Of Boolean)
        Get
            Return Me._EducationBaseOnEducationCollection
        End Get
        Set(value As System.Nullable(Of Boolean))
            ' Nullable Equals treats two empty values as equal, so setting Nothing over Nothing
            ' does nothing, while Nothing against False counts as a change.
            If (Me._EducationBaseOnEducationCollection.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._EducationBaseOnEducationCollection = value
                Me.SendPropertyChanged("EducationBaseOnEducationCollection")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeleteMemberCoreRegionBaseOnRegionEndDate", DbType:="Bit")> _
    Public Property DeleteMemberCoreRegionBaseOnRegionEndDate() As System.Nullable(Of Boolean)
        Get
            Return Me._DeleteMemberCoreRegionBaseOnRegionEndDate
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Me._DeleteMemberCoreRegionBaseOnRegionEndDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._DeleteMemberCoreRegionBaseOnRegionEndDate = value
                Me.SendPropertyChanged("DeleteMemberCoreRegionBaseOnRegionEndDate")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Runs before any field is written and does nothing when no handler is attached. It reuses one
    ''' shared argument object with an empty property name instead of allocating one per change.
    ''' </summary>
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

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
End Class
