' Maps rows of the Education.TableType table for LINQ to SQL, with the set of Media rows whose
' TableTypeID matches. Setters raise change notifications only on a real change. The set's add and
' remove callbacks assign or clear each Media item's TableType.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.TableType")> _
Public Class TableType
    Implements INotifyPropertyChanging, INotifyPropertyChanged


    ''' <summary>
    ''' A single empty-named argument is reused for every PropertyChanging call, so listeners learn
    ''' that something will change but not what.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
            New PropertyChangingEventArgs(String.Empty)

    Private _TableTypeID As Byte

    Private _Name As String

    Private _Medias As EntitySet(Of Media)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New()
        ' Attaches callbacks so that adding or removing a Media item in this set also updates that
        ' item's TableType.
        Me._Medias = New EntitySet(Of Media)(AddressOf Me.attach_Medias, AddressOf Me.detach_Medias)

    End Sub

    ''' <summary>
    ''' TinyInt identity key: it is generated by the database, copied back on insert, and held in a
    ''' Byte, 0 to 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TableTypeID", AutoSync:=AutoSync.OnInsert, DbType:="TinyInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property TableTypeID() As Byte
        Get
            Return Me._TableTypeID
        End Get
        Set(value As Byte)
            If ((Me._TableTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._TableTypeID = value
                Me.SendPropertyChanged("TableTypeID")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50)")> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(value As String)
            ' Ordinal, Nothing-aware comparison: changing Nothing to "" still raises both events.
            If (String.Equals(Me._Name, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TableType_Media", Storage:="_Medias", ThisKey:="TableTypeID", OtherKey:="TableTypeID")> _
    Public Property Medias() As EntitySet(Of Media)
        Get
            Return Me._Medias
        End Get
        Set(value As EntitySet(Of Media))
            ' Assign refills the existing set instead of replacing it, so the constructor's
            ' callbacks keep running.
            Me._Medias.Assign(value)
        End Set

    End Property

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    ''' <summary>
    ''' Reports a pending change here, then sets the Media item's TableType to this instance. The
    ''' detach callback below sets it to Nothing instead.
    ''' </summary>
    Private Sub attach_Medias(ByVal entity As Media)
        Me.SendPropertyChanging()
        entity.TableType = Me
    End Sub

    Private Sub detach_Medias(ByVal entity As Media)
        Me.SendPropertyChanging()
        entity.TableType = Nothing
    End Sub

End Class
