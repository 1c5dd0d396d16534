''' <summary>
''' Maps one row of dbo.MemberCoreFormHTML to an object for LINQ to SQL, holding three large text
''' columns and a foreign key to a MemberCoreForm. Each setter compares, raises PropertyChanging,
''' stores the field and raises PropertyChanged with the property name, so a change tracker can
''' record the original state first. The reference setter keeps the MemberCoreForm key and the
''' MemberCoreForm1 reference in step. It also moves this row between the parent forms'
''' MemberCoreFormHTMLs collections.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreFormHTML")>  _
Public Class MemberCoreFormHTML
    Implements System.ComponentModel.INotifyPropertyChanging
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Identity key generated by the database and copied back here after insert.
    ''' </summary>
    Private _ID As Decimal

    Private _MemberCoreForm As System.Nullable(Of Decimal)

    Private _HTMLValue As String

    Private _HTMLText As String

    Private _HTMLCode As String

    ''' <summary>
    ''' Once this reference is loaded or assigned, the MemberCoreForm key setter throws on any
    ''' different value.
    ''' </summary>
    Private _MemberCoreForm1 As System.Data.Linq.EntityRef(Of MemberCoreForm)

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New
        Me._MemberCoreForm1 = New System.Data.Linq.EntityRef(Of MemberCoreForm)()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Equal values return early, so reassigning the same ID raises no events.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreForm", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreForm As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreForm
        End Get
        Set
            If (Equals(Me._MemberCoreForm, value) = false) Then
                ' For example, after MemberCoreForm1 is set to a form with ID 40, assigning 41
                ' here throws, but assigning 40 is a no-op.
                If Me._MemberCoreForm1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreForm = value
                Me.SendPropertyChanged("MemberCoreForm")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HTMLValue", DbType:="NVarChar(MAX)")>  _
    Public Property HTMLValue As String
        Get
            Return Me._HTMLValue
        End Get
        Set
            ' String.Equals is ordinal and treats two Nothing values as equal, while Nothing and
            ' an empty string differ and count as a change.
            If (String.Equals(Me._HTMLValue, value) = false) Then
                Me.SendPropertyChanging
                Me._HTMLValue = value
                Me.SendPropertyChanged("HTMLValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HTMLText", DbType:="NVarChar(MAX)")>  _
    Public Property HTMLText As String
        Get
            Return Me._HTMLText
        End Get
        Set
            If (String.Equals(Me._HTMLText, value) = false) Then
                Me.SendPropertyChanging
                Me._HTMLText = value
                Me.SendPropertyChanged("HTMLText")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HTMLCode", DbType:="NVarChar(MAX)")>  _
    Public Property HTMLCode As String
        Get
            Return Me._HTMLCode
        End Get
        Set
            If (String.Equals(Me._HTMLCode, value) = false) Then
                Me.SendPropertyChanging
                Me._HTMLCode = value
                Me.SendPropertyChanged("HTMLCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_MemberCoreFormHTML", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreForm1 As MemberCoreForm
        Get
            Return Me._MemberCoreForm1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
            ' The body runs when the form differs, or when the reference is still unloaded and
            ' unassigned, which lets a first assignment of Nothing mark it assigned and clear the
            ' key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the removal from the old form's collection,
                    ' so this object no longer points at that form during the removal.
                    Me._MemberCoreForm1.Entity = Nothing
                    previousValue.MemberCoreFormHTMLs.Remove(Me)
                End If
                Me._MemberCoreForm1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreFormHTMLs.Add(Me)
                    ' Copies the form's ID straight into the key field, because the MemberCoreForm
                    ' setter would reject the change now that the reference holds a value.
                    Me._MemberCoreForm = value.ID
                Else
                    Me._MemberCoreForm = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreForm1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            ' Uses the shared args with an empty name, so handlers cannot tell which property is
            ' about to change.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' The args are built per call so PropertyChanged carries the name of the changed
            ' property.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
