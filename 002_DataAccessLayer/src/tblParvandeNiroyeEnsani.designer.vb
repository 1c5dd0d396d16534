Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



   
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblParvandeNiroyeEnsani")>  _
Public Class tblParvandeNiroyeEnsani
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	Private _ParvandeID As Integer

	Private _OzveyatID1 As System.Nullable(Of Integer)

	Private _MasooliyatID1 As System.Nullable(Of Integer)

	Private _NameXanevadegi1 As String

	Private _ShomareEshtegal1 As String

	Private _Address1 As String

	Private _OzveyatID2 As System.Nullable(Of Integer)

	Private _MasooliyatID2 As System.Nullable(Of Integer)

	Private _NameXanevadegi2 As String

	Private _ShomareEshtegal2 As String

	Private _Address2 As String

	Private _OzveyatID3 As String

	Private _MasooliyatID3 As System.Nullable(Of Integer)

	Private _NameXanevadegi3 As String

	Private _ShomareEshtegal3 As String

	Private _Address3 As String

	Private _OzveyatID4 As String

	Private _MasooliyatID4 As System.Nullable(Of Integer)

	Private _NameXanevadegi4 As String

	Private _ShomareEshtegal4 As String

	Private _Address4 As String

	Private _OzveyatID5 As String

	Private _MasooliyatID5 As System.Nullable(Of Integer)

	Private _NameXanevadegi5 As String

	Private _ShomareEshtegal5 As String

	Private _Address5 As String

	Private _OzveyatID6 As String

	Private _MasooliyatID6 As System.Nullable(Of Integer)

	Private _NameXanevadegi6 As String

	Private _ShomareEshtegal6 As String

	Private _Address6 As String

	Private _Field1 As System.Nullable(Of Integer)

	Private _Field2 As System.Nullable(Of Integer)

	Private _Field3 As String

	Private _Field4 As String

	Private _Field5 As String

       Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

       Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

       Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Public Sub New()
		MyBase.New
	End Sub

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ParvandeID() As Integer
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

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OzveyatID1", DbType:="Int")>  _
	Public Property OzveyatID1() As System.Nullable(Of Integer)
		Get
			Return Me._OzveyatID1
		End Get
		Set
			If (Me._OzveyatID1.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OzveyatID1 = value
				Me.SendPropertyChanged("OzveyatID1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MasooliyatID1", DbType:="Int")>  _
	Public Property MasooliyatID1() As System.Nullable(Of Integer)
		Get
			Return Me._MasooliyatID1
		End Get
		Set
			If (Me._MasooliyatID1.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MasooliyatID1 = value
				Me.SendPropertyChanged("MasooliyatID1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NameXanevadegi1", DbType:="NVarChar(50)")>  _
	Public Property NameXanevadegi1() As String
		Get
			Return Me._NameXanevadegi1
		End Get
		Set
			If (String.Equals(Me._NameXanevadegi1, value) = false) Then
				Me.SendPropertyChanging
				Me._NameXanevadegi1 = value
				Me.SendPropertyChanged("NameXanevadegi1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomareEshtegal1", DbType:="NVarChar(50)")>  _
	Public Property ShomareEshtegal1() As String
		Get
			Return Me._ShomareEshtegal1
		End Get
		Set
			If (String.Equals(Me._ShomareEshtegal1, value) = false) Then
				Me.SendPropertyChanging
				Me._ShomareEshtegal1 = value
				Me.SendPropertyChanged("ShomareEshtegal1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Address1", DbType:="NVarChar(500)")>  _
	Public Property Address1() As String
		Get
			Return Me._Address1
		End Get
		Set
			If (String.Equals(Me._Address1, value) = false) Then
				Me.SendPropertyChanging
				Me._Address1 = value
				Me.SendPropertyChanged("Address1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OzveyatID2", DbType:="Int")>  _
	Public Property OzveyatID2() As System.Nullable(Of Integer)
		Get
			Return Me._OzveyatID2
		End Get
		Set
			If (Me._OzveyatID2.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OzveyatID2 = value
				Me.SendPropertyChanged("OzveyatID2")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MasooliyatID2", DbType:="Int")>  _
	Public Property MasooliyatID2() As System.Nullable(Of Integer)
		Get
			Return Me._MasooliyatID2
		End Get
		Set
			If (Me._MasooliyatID2.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MasooliyatID2 = value
				Me.SendPropertyChanged("MasooliyatID2")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NameXanevadegi2", DbType:="NVarChar(50)")>  _
	Public Property NameXanevadegi2() As String
		Get
			Return Me._NameXanevadegi2
		End Get
		Set
			If (String.Equals(Me._NameXanevadegi2, value) = false) Then
				Me.SendPropertyChanging
				Me._NameXanevadegi2 = value
				Me.SendPropertyChanged("NameXanevadegi2")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomareEshtegal2", DbType:="NVarChar(50)")>  _
	Public Property ShomareEshtegal2() As String
		Get
			Return Me._ShomareEshtegal2
		End Get
		Set
			If (String.Equals(Me._ShomareEshtegal2, value) = false) Then
				Me.SendPropertyChanging
				Me._ShomareEshtegal2 = value
				Me.SendPropertyChanged("ShomareEshtegal2")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Address2", DbType:="NVarChar(500)")>  _
	Public Property Address2() As String
		Get
			Return Me._Address2
		End Get
		Set
			If (String.Equals(Me._Address2, value) = false) Then
				Me.SendPropertyChanging
				Me._Address2 = value
				Me.SendPropertyChanged("Address2")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OzveyatID3", DbType:="NChar(10)")>  _
	Public Property OzveyatID3() As String
		Get
			Return Me._OzveyatID3
		End Get
		Set
			If (String.Equals(Me._OzveyatID3, value) = false) Then
				Me.SendPropertyChanging
				Me._OzveyatID3 = value
				Me.SendPropertyChanged("OzveyatID3")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MasooliyatID3", DbType:="Int")>  _
	Public Property MasooliyatID3() As System.Nullable(Of Integer)
		Get
			Return Me._MasooliyatID3
		End Get
		Set
			If (Me._MasooliyatID3.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MasooliyatID3 = value
				Me.SendPropertyChanged("MasooliyatID3")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NameXanevadegi3", DbType:="NVarChar(50)")>  _
	Public Property NameXanevadegi3() As String
		Get
			Return Me._NameXanevadegi3
		End Get
		Set
			If (String.Equals(Me._NameXanevadegi3, value) = false) Then
				Me.SendPropertyChanging
				Me._NameXanevadegi3 = value
				Me.SendPropertyChanged("NameXanevadegi3")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomareEshtegal3", DbType:="NVarChar(50)")>  _
	Public Property ShomareEshtegal3() As String
		Get
			Return Me._ShomareEshtegal3
		End Get
		Set
			If (String.Equals(Me._ShomareEshtegal3, value) = false) Then
				Me.SendPropertyChanging
				Me._ShomareEshtegal3 = value
				Me.SendPropertyChanged("ShomareEshtegal3")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Address3", DbType:="NVarChar(500)")>  _
	Public Property Address3() As String
		Get
			Return Me._Address3
		End Get
		Set
			If (String.Equals(Me._Address3, value) = false) Then
				Me.SendPropertyChanging
				Me._Address3 = value
				Me.SendPropertyChanged("Address3")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OzveyatID4", DbType:="NChar(10)")>  _
	Public Property OzveyatID4() As String
		Get
			Return Me._OzveyatID4
		End Get
		Set
			If (String.Equals(Me._OzveyatID4, value) = false) Then
				Me.SendPropertyChanging
				Me._OzveyatID4 = value
				Me.SendPropertyChanged("OzveyatID4")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MasooliyatID4", DbType:="Int")>  _
	Public Property MasooliyatID4() As System.Nullable(Of Integer)
		Get
			Return Me._MasooliyatID4
		End Get
		Set
			If (Me._MasooliyatID4.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MasooliyatID4 = value
				Me.SendPropertyChanged("MasooliyatID4")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NameXanevadegi4", DbType:="NVarChar(50)")>  _
	Public Property NameXanevadegi4() As String
		Get
			Return Me._NameXanevadegi4
		End Get
		Set
			If (String.Equals(Me._NameXanevadegi4, value) = false) Then
				Me.SendPropertyChanging
				Me._NameXanevadegi4 = value
				Me.SendPropertyChanged("NameXanevadegi4")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomareEshtegal4", DbType:="NVarChar(50)")>  _
	Public Property ShomareEshtegal4() As String
		Get
			Return Me._ShomareEshtegal4
		End Get
		Set
			If (String.Equals(Me._ShomareEshtegal4, value) = false) Then
				Me.SendPropertyChanging
				Me._ShomareEshtegal4 = value
				Me.SendPropertyChanged("ShomareEshtegal4")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Address4", DbType:="NVarChar(500)")>  _
	Public Property Address4() As String
		Get
			Return Me._Address4
		End Get
		Set
			If (String.Equals(Me._Address4, value) = false) Then
				Me.SendPropertyChanging
				Me._Address4 = value
				Me.SendPropertyChanged("Address4")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OzveyatID5", DbType:="NChar(10)")>  _
	Public Property OzveyatID5() As String
		Get
			Return Me._OzveyatID5
		End Get
		Set
			If (String.Equals(Me._OzveyatID5, value) = false) Then
				Me.SendPropertyChanging
				Me._OzveyatID5 = value
				Me.SendPropertyChanged("OzveyatID5")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MasooliyatID5", DbType:="Int")>  _
	Public Property MasooliyatID5() As System.Nullable(Of Integer)
		Get
			Return Me._MasooliyatID5
		End Get
		Set
			If (Me._MasooliyatID5.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MasooliyatID5 = value
				Me.SendPropertyChanged("MasooliyatID5")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NameXanevadegi5", DbType:="NVarChar(50)")>  _
	Public Property NameXanevadegi5() As String
		Get
			Return Me._NameXanevadegi5
		End Get
		Set
			If (String.Equals(Me._NameXanevadegi5, value) = false) Then
				Me.SendPropertyChanging
				Me._NameXanevadegi5 = value
				Me.SendPropertyChanged("NameXanevadegi5")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomareEshtegal5", DbType:="NVarChar(50)")>  _
	Public Property ShomareEshtegal5() As String
		Get
			Return Me._ShomareEshtegal5
		End Get
		Set
			If (String.Equals(Me._ShomareEshtegal5, value) = false) Then
				Me.SendPropertyChanging
				Me._ShomareEshtegal5 = value
				Me.SendPropertyChanged("ShomareEshtegal5")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Address5", DbType:="NVarChar(500)")>  _
	Public Property Address5() As String
		Get
			Return Me._Address5
		End Get
		Set
			If (String.Equals(Me._Address5, value) = false) Then
				Me.SendPropertyChanging
				Me._Address5 = value
				Me.SendPropertyChanged("Address5")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OzveyatID6", DbType:="NChar(10)")>  _
	Public Property OzveyatID6() As String
		Get
			Return Me._OzveyatID6
		End Get
		Set
			If (String.Equals(Me._OzveyatID6, value) = false) Then
				Me.SendPropertyChanging
				Me._OzveyatID6 = value
				Me.SendPropertyChanged("OzveyatID6")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MasooliyatID6", DbType:="Int")>  _
	Public Property MasooliyatID6() As System.Nullable(Of Integer)
		Get
			Return Me._MasooliyatID6
		End Get
		Set
			If (Me._MasooliyatID6.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MasooliyatID6 = value
				Me.SendPropertyChanged("MasooliyatID6")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NameXanevadegi6", DbType:="NVarChar(50)")>  _
	Public Property NameXanevadegi6() As String
		Get
			Return Me._NameXanevadegi6
		End Get
		Set
			If (String.Equals(Me._NameXanevadegi6, value) = false) Then
				Me.SendPropertyChanging
				Me._NameXanevadegi6 = value
				Me.SendPropertyChanged("NameXanevadegi6")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomareEshtegal6", DbType:="NVarChar(50)")>  _
	Public Property ShomareEshtegal6() As String
		Get
			Return Me._ShomareEshtegal6
		End Get
		Set
			If (String.Equals(Me._ShomareEshtegal6, value) = false) Then
				Me.SendPropertyChanging
				Me._ShomareEshtegal6 = value
				Me.SendPropertyChanged("ShomareEshtegal6")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Address6", DbType:="NVarChar(500)")>  _
	Public Property Address6() As String
		Get
			Return Me._Address6
		End Get
		Set
			If (String.Equals(Me._Address6, value) = false) Then
				Me.SendPropertyChanging
				Me._Address6 = value
				Me.SendPropertyChanged("Address6")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field1", DbType:="Int")>  _
	Public Property Field1() As System.Nullable(Of Integer)
		Get
			Return Me._Field1
		End Get
		Set
			If (Me._Field1.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Field1 = value
				Me.SendPropertyChanged("Field1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field2", DbType:="Int")>  _
	Public Property Field2() As System.Nullable(Of Integer)
		Get
			Return Me._Field2
		End Get
		Set
			If (Me._Field2.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Field2 = value
				Me.SendPropertyChanged("Field2")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field3", DbType:="NVarChar(50)")>  _
	Public Property Field3() As String
		Get
			Return Me._Field3
		End Get
		Set
			If (String.Equals(Me._Field3, value) = false) Then
				Me.SendPropertyChanging
				Me._Field3 = value
				Me.SendPropertyChanged("Field3")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field4", DbType:="NVarChar(50)")>  _
	Public Property Field4() As String
		Get
			Return Me._Field4
		End Get
		Set
			If (String.Equals(Me._Field4, value) = false) Then
				Me.SendPropertyChanging
				Me._Field4 = value
				Me.SendPropertyChanged("Field4")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field5", DbType:="NVarChar(50)")>  _
	Public Property Field5() As String
		Get
			Return Me._Field5
		End Get
		Set
			If (String.Equals(Me._Field5, value) = false) Then
				Me.SendPropertyChanging
				Me._Field5 = value
				Me.SendPropertyChanged("Field5")
			End If
		End Set
	End Property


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
