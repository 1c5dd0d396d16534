' Maps rows of the Education.MediaType table to LINQ to SQL entity objects that hold a
' database-generated key, a name and the set of Media rows that point at this type. Each scalar
' setter does nothing when the new value equals the stored one. Otherwise it raises
' PropertyChanging, writes the field, then raises PropertyChanged with the property's name. The
' Medias set is built in the constructor with attach and detach callbacks, so adding or removing a
' Media also updates that Media's MediaType reference.
Option Explicit On
Option Infer Off
Option Strict On
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="Education.MediaType")> _
Public Class MediaType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' event, so listeners learn that something is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _MediaTypeID As Byte

    Private _Name As String

    Private _Medias As EntitySet(Of Media)

    Public Sub New()
        MyBase.New()

        ' Because the two callbacks are passed here, each Add on the set runs attach_Medias and
        ' each Remove runs detach_Medias.
        Me._Medias = New EntitySet(Of Media)(AddressOf Me.attach_Medias, AddressOf Me.detach_Medias)

    End Sub

    ''' <summary>
    ''' The database generates the key, and AutoSync.OnInsert copies the new value back into
    ''' _MediaTypeID after an insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MediaTypeID", AutoSync:=AutoSync.OnInsert, DbType:="TinyInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property MediaTypeID As Byte

        Get
            Return Me._MediaTypeID

        End Get

        Set(value As Byte)

            ' Writing an equal value raises no events; setting 3 when the field already holds 3
            ' does nothing.
            If ((Me._MediaTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._MediaTypeID = value
                Me.SendPropertyChanged("MediaTypeID")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50)")>
    Public Property Name As String
        Get
            Return Me._Name

        End Get

        Set(value As String)

            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MediaType_Media", Storage:="_Medias", ThisKey:="MediaTypeID", OtherKey:="MediaTypeID")>
    Public Property Medias As EntitySet(Of Media)

        Get
            Return Me._Medias
        End Get

        Set(value As EntitySet(Of Media))
            ' Assign copies the given items into the existing set instead of replacing the
            ' EntitySet object, so the callbacks wired in the constructor stay in force.
            Me._Medias.Assign(value)
        End Set

    End Property


    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()

        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])

        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

    End Sub

#Region "Associations"

    Private Sub attach_Medias(entity As Media)

        ' Raised on this object before the Media's reference moves, because the collection is
        ' about to change.
        Me.SendPropertyChanging()
        entity.MediaType = Me

    End Sub

    Private Sub detach_Medias(entity As Media)

        Me.SendPropertyChanging()
        ' A Media leaving the set has its reference cleared, so it no longer points at this type.
        entity.MediaType = Nothing

    End Sub

#End Region

End Class
