' Maps the dbo.MW_Insurance lookup table for LINQ to SQL: a caller-assigned SmallInt key, a
' description and the MemberCoreInfo rows whose MW_Insurance column refers to this ID. Field
' writes are bracketed by SendPropertyChanging before and SendPropertyChanged after. Membership
' changes in MemberCoreInfos update each child's MW_Insurance1 through the callbacks bound in the
' constructor.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_Insurance")> _
Public Class MW_Insurance
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _ID As Short

    Private _Description As String

    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)

    Public Sub New()

        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
    End Sub

    ''' <summary>
    ''' No IsDbGenerated here, so the key comes from the caller; an unset ID stays 0 and is written
    ''' as 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(value As Short)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            ' Equal strings, including two Nothing values, skip both events, while Nothing and an
            ' empty string count as different.
            If (String.Equals(Me._Description, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Insurance_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="MW_Insurance")> _
    Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set(value As EntitySet(Of MemberCoreInfo))
            ' Copies the given items into the existing set, so the callbacks bound in the
            ' constructor still run for each child that is added or removed.
            Me._MemberCoreInfos.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds a new argument object on each call because it carries the property name, unlike the
    ''' shared empty one used for PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Runs when a MemberCoreInfo is added to the set. It reports this object as changing, then
    ''' points the child's MW_Insurance1 at it.
    ''' </summary>
    Private Sub attach_MemberCoreInfos(entity As MemberCoreInfo)
        Me.SendPropertyChanging()
        entity.MW_Insurance1 = Me
    End Sub

    ''' <summary>
    ''' Runs on removal and sets the child's MW_Insurance1 to Nothing, so the child no longer refers
    ''' to this record.
    ''' </summary>
    Private Sub detach_MemberCoreInfos(entity As MemberCoreInfo)
        Me.SendPropertyChanging()
        entity.MW_Insurance1 = Nothing
    End Sub
End Class
