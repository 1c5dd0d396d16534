' Maps each row of dbo.PrintParamValue to an object that LINQ to SQL can track. Every setter
' raises PropertyChanging before a real change and PropertyChanged after it, and skips both when
' the new value equals the stored one. The nullable BaseTemplatePrintParam key and the
' BaseTemplatePrintParam1 reference describe the same link and are kept in step. Assigning the
' reference rewrites the key field and moves this object between the parents' PrintParamValues
' collections. The key setter refuses to run once the reference has been loaded or assigned.
Option Explicit On
Option Strict On


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PrintParamValue")>
Public Class PrintParamValue
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging raise, so
    ''' no raise allocates; listeners therefore cannot tell which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCoreActivity As System.Nullable(Of Decimal)

    Private _PrintParam As String

    Private _BaseTemplatePrintParam As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Holds the parent row once it is loaded or assigned; its HasLoadedOrAssignedValue flag
    ''' decides whether the raw key column may still be set directly.
    ''' </summary>
    Private _BaseTemplatePrintParam1 As System.Data.Linq.EntityRef(Of BaseTemplatePrintParam)

    Public Sub New()
        MyBase.New()
        ' EntityRef is a structure, so this leaves it in its default state: no entity, and
        ' HasLoadedOrAssignedValue False, which keeps the BaseTemplatePrintParam key writable.
        Me._BaseTemplatePrintParam1 = CType(Nothing, System.Data.Linq.EntityRef(Of BaseTemplatePrintParam))

    End Sub

    ''' <summary>
    ''' The database generates this identity value; AutoSync OnInsert writes it into the _ID storage
    ''' field after the row is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If Decimal.Compare(Me._ID, value) <> 0 Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivity", DbType:="Decimal(36,0)")>
    Public Property MemberCoreActivity() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivity
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal, so clearing an already empty
            ' value raises no events.
            If Me._MemberCoreActivity.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._MemberCoreActivity = value
                Me.SendPropertyChanged("MemberCoreActivity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintParam", DbType:="NVarChar(250)")>
    Public Property PrintParam() As String
        Get
            Return Me._PrintParam
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' "a" to "A" counts as a change while Nothing to Nothing does not.
            If String.Equals(Me._PrintParam, value) = False Then
                Me.SendPropertyChanging()
                Me._PrintParam = value
                Me.SendPropertyChanged("PrintParam")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseTemplatePrintParam", DbType:="Decimal(18,0)")>
    Public Property BaseTemplatePrintParam() As System.Nullable(Of Decimal)
        Get
            Return Me._BaseTemplatePrintParam
        End Get
        Set(value As System.Nullable(Of Decimal))
            If Me._BaseTemplatePrintParam.Equals(value) = False Then
                ' Once the parent reference holds a value, the key may only change through
                ' BaseTemplatePrintParam1, so the two cannot disagree.
                If Me._BaseTemplatePrintParam1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BaseTemplatePrintParam = value
                Me.SendPropertyChanged("BaseTemplatePrintParam")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseTemplatePrintParam_PrintParamValue", Storage:="_BaseTemplatePrintParam1", ThisKey:="BaseTemplatePrintParam", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BaseTemplatePrintParam1() As BaseTemplatePrintParam
        Get
            Return Me._BaseTemplatePrintParam1.Entity
        End Get

        Set(value As BaseTemplatePrintParam)
            Dim previousValue As BaseTemplatePrintParam = Me._BaseTemplatePrintParam1.Entity
            ' Runs when the new parent differs, or when it is the same but the reference was never
            ' loaded or assigned; for example, Nothing over an untouched reference gives Equals
            ' True, selects HasLoadedOrAssignedValue False, and so runs once to mark the reference
            ' as assigned.
            If If(Object.Equals(previousValue, value), Me._BaseTemplatePrintParam1.HasLoadedOrAssignedValue, False) = False Then
                Me.SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    ' Clearing before removing means any call that comes back into this setter
                    ' sees no previous parent on an assigned reference and stops early.
                    Me._BaseTemplatePrintParam1.Entity = Nothing
                    previousValue.PrintParamValues.Remove(Me)
                End If
                ' Assigning before Add means a re-entrant call with the same parent finds it
                ' already in place and does nothing.
                Me._BaseTemplatePrintParam1.Entity = value
                If value IsNot Nothing Then
                    value.PrintParamValues.Add(Me)
                    ' Written to the field and not the property, because the key setter would now
                    ' throw; no separate PropertyChanged is raised for the key column.
                    Me._BaseTemplatePrintParam = value.ID
                Else
                    Me._BaseTemplatePrintParam = New System.Nullable(Of Decimal)
                End If

                Me.SendPropertyChanged("BaseTemplatePrintParam1")
            End If

        End Set
    End Property


    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the event's hidden backing delegate, and it is Nothing while no
        ' handler is attached.
        If Me.PropertyChangingEvent IsNot Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If Me.PropertyChangedEvent IsNot Nothing Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
