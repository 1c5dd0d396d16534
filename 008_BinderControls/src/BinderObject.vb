' Copies values between Windows Forms controls and data objects by reflection, pairing each
' control with a property through its name. Showing data (ShowInControl, SetObjectInContainer,
' SetDataRowInContainer) walks each property or column and pushes its value into the first
' matching "txt" control or SelnoFenCombo, descending into child containers. Reading data (Modify,
' GetObjectFromContainer) starts a fresh ProccessControls list, and SetInObject then copies
' control text or selected values into properties. Modify then creates nested DataAccessLayer
' objects and fills them from the unused controls through SetInSubObject, with ISChanged deciding
' whether each one is kept. RefreshData and GetList load BussinessLayer.dll from PathDll and bind
' a layer class chosen by a BindingSource's DataMember.
Imports System.Reflection
Imports System.Linq
Imports System.Windows.Forms
Imports DataAccessLayer

''' <summary>
''' This class contains functions that bind an object to User Interface controls or viceversa
''' </summary>
''' <remarks></remarks>
Public Class BinderObject
    ''' <summary>
    ''' Folder that holds BussinessLayer.dll and DataAccessLayer.dll; each path is built by
    ''' appending a backslash and the file name.
    ''' </summary>
    Dim PathDll As String
    Dim AssemblyLayer As System.Reflection.Assembly
    ''' <summary>
    ''' Names of controls whose value has already been written into an object during the current
    ''' pass. SetInObject and SetInSubObject append to it, so each public entry point creates a new
    ''' list before calling them.
    ''' </summary>
    Dim ProccessControls As List(Of String)
    ''' <summary>
    ''' Set to True by SetInSubObject whenever it writes a property; Modify clears it before filling
    ''' each nested object and drops that object if it is still False afterwards.
    ''' </summary>
    Dim ISChanged As Boolean

    Public Sub New(ByVal AssemblyPath As String)
        PathDll = AssemblyPath
    End Sub

    ''' <summary>
    ''' On a new instance PathDll is still Nothing, which VB compares equal to "", so this always
    ''' takes the shared path from DataAccessLayer.Common.
    ''' </summary>
    Public Sub New()
        If PathDll = "" Then PathDll = DataAccessLayer.Common.PathDll
    End Sub

    ''' <summary>
    ''' Returns the text after the first "txt", so "txtName" and "frmtxtName" both give "Name".
    ''' Names without "txt" come back unchanged, so containers and combos are looked up under their
    ''' full name. The match is case-sensitive.
    ''' </summary>
    Private Function GetProppertyOfTxt(ByVal PControlName As String) As String
        Try
            If PControlName.Contains("txt") Then
                Return PControlName.Substring(PControlName.IndexOf("txt") + 3)
            Else
                Return PControlName
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Derives the layer class from DataMember, for example "CityBindingSource" gives "City" and
    ''' then "CityLayer". It creates BussinessLayer.CityLayer, ignoring case, binds the result of
    ''' its FindBaseInfo call (late-bound, resolved at run time) and returns the layer's
    ''' CurrentObjectModel value. If no such class exists, Nothing is returned and DataSource stays
    ''' as it was.
    ''' </summary>
    Private Function RefreshDataList(ByRef BindingSourceControl As BindingSource) As Object
        Try
            Dim ClassName As String = BindingSourceControl.DataMember.Replace("BindingSource", "")
            If ClassName = "" Then
                ' An empty DataMember, or one that is exactly "BindingSource", leaves no class
                ' name, so binding stops with an exception.
                Throw New Exception("DataMember  ديتا بايندينگ نا مشخص است")
            End If
            ' A DataMember already ending in "Layer", such as "CityLayerBindingSource", is not
            ' given a second suffix.
            If ClassName.EndsWith("Layer") = False Then
                ClassName += "Layer"
            End If

            Dim ObjectLayer As Object = Nothing
            AssemblyLayer = System.Reflection.Assembly.LoadFile(PathDll + "\BussinessLayer.dll")
            If IsNothing(AssemblyLayer) = False Then
                ObjectLayer = AssemblyLayer.CreateInstance("BussinessLayer." & ClassName, True)
                If ObjectLayer Is Nothing Then Return Nothing
                BindingSourceControl.DataSource = ObjectLayer.FindBaseInfo
                ' The layer class must expose a CurrentObjectModel property; otherwise the lookup
                ' gives Nothing and the GetValue call below throws.
                Dim PropperyObject As PropertyInfo = (From p In ObjectLayer.GetType.GetProperties Where p.Name = "CurrentObjectModel").FirstOrDefault
                Return PropperyObject.GetValue(ObjectLayer, Nothing)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing
    End Function


    ''' <summary>
    ''' Same resolution as RefreshDataList, but binds the layer's record with this ID (ReturnOne)
    ''' instead of FindBaseInfo.
    ''' </summary>
    Public Function GetList(ByRef BindingSourceControl As BindingSource, ID As Object) As Object


        Try
            Dim ClassName As String = BindingSourceControl.DataMember.Replace("BindingSource", "")
            If ClassName = "" Then
                Throw New Exception("DataMember  ديتا بايندينگ نا مشخص است")
            End If
            If ClassName.EndsWith("Layer") = False Then
                ClassName += "Layer"
            End If

            Dim ObjectLayer As Object = Nothing
            AssemblyLayer = System.Reflection.Assembly.LoadFile(PathDll + "\BussinessLayer.dll")
            If IsNothing(AssemblyLayer) = False Then
                ObjectLayer = AssemblyLayer.CreateInstance("BussinessLayer." & ClassName, True)
                If ObjectLayer Is Nothing Then Return Nothing
                ' ReturnOne is also late-bound, so the layer class only needs a method of that
                ' name that accepts the ID value.
                BindingSourceControl.DataSource = ObjectLayer.ReturnOne(ID)
                Dim PropperyObject As PropertyInfo = (From p In ObjectLayer.GetType.GetProperties Where p.Name = "CurrentObjectModel").FirstOrDefault
                Return PropperyObject.GetValue(ObjectLayer, Nothing)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Clears every control whose name contains "txt". It sets SelectedValue to -1 on SelnoFenCombo
    ''' and SelnoFenComboWithDescription controls, which are matched by exact type name. Then it
    ''' repeats the same steps inside every control that has children.
    ''' </summary>
    Public Sub ResetContainer(ByVal Controls As Control.ControlCollection)
        Try

            For Each c As Control In From Tmpc As Control In Controls Where Tmpc.Name.Contains("txt")

                c.Text = ""
            Next

            For Each c As Control In From Tmpc As Control In Controls Where Tmpc.GetType.Name = "SelnoFenCombo" Or Tmpc.GetType.Name = "SelnoFenComboWithDescription"
                Dim PropperyControl As PropertyInfo = (From p In c.GetType.GetProperties Where p.Name = "SelectedValue").FirstOrDefault

                If PropperyControl IsNot Nothing Then
                    ' Combos whose SelectedValue is already Nothing are left untouched.
                    If PropperyControl.GetValue(c, Nothing) Is Nothing = False Then
                        PropperyControl.SetValue(c, (-1), Nothing)
                    End If
                End If
            Next

            For Each c As Control In From Tmpc As Control In Controls Where Tmpc.HasChildren = True
                ResetContainer(c.Controls)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' At each level the search order is: a control whose name contains "txt" plus CName, then a
    ''' combo whose ObjectName equals CName, then the children of every container. Containment means
    ''' CName "Name" also matches "txtNameFamily" if that control comes first. A match ends the
    ''' search only at its own level, so sibling containers can each receive the value.
    ''' </summary>
    Private Sub SetInControls(ByRef Controls As Control.ControlCollection, ByVal CName As String, ByVal Val As Object)
        Try
            Dim TxtControl As Control = (From c As Control In Controls Where c.Name.Contains("txt" & CName)).FirstOrDefault
            If IsNothing(TxtControl) = False Then
                ' A Nothing value shows as empty text rather than leaving the old text in place.
                If IsNothing(Val) = False Then
                    TxtControl.Text = Val.ToString
                Else : TxtControl.Text = ""
                End If

                Exit Sub
            End If

            ' ToList takes a snapshot of the matching combos before any SelectedValue is set.
            For Each c As Control In (From Tmpc As Control In Controls Where Tmpc.GetType.Name = "SelnoFenCombo" Or Tmpc.GetType.Name = "SelnoFenComboWithDescription").ToList
                Dim PropperyControl As PropertyInfo = (From p In c.GetType.GetProperties Where p.Name = "ObjectName").FirstOrDefault
                If PropperyControl IsNot Nothing Then
                    If CName = PropperyControl.GetValue(c, Nothing) Then
                        PropperyControl = (From p In c.GetType.GetProperties Where p.Name = "SelectedValue").FirstOrDefault
                        If PropperyControl IsNot Nothing Then
                            If IsNothing(Val) = False Then
                                ' Empty text and Nothing both clear the combo by setting
                                ' SelectedValue to -1; any other value is passed through
                                ' unconverted.
                                If Val.ToString = "" Then
                                    PropperyControl.SetValue(c, (-1), Nothing)
                                Else
                                    PropperyControl.SetValue(c, Val, Nothing)
                                End If
                            Else
                                PropperyControl.SetValue(c, (-1), Nothing)
                            End If

                            ' The search stops only when the matching combo also has a
                            ' SelectedValue property; otherwise it goes on to the remaining combos
                            ' and the child containers.
                            Exit Sub
                        End If

                    End If
                End If
            Next

            For Each c As Control In From Tmpc As Control In Controls Where Tmpc.HasChildren = True
                SetInControls(c.Controls, CName, Val)
            Next
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Writes one control's value into the property of PObject named after the text following
    ''' "txt". Type checks compare the text of the property's type, so Nullable(Of Int32), whose
    ''' name contains "Int32", takes the Int32 branch as well.
    ''' </summary>
    Private Sub SetInObject(ByVal PControl As Control, ByRef PObject As Object)
        Try
            Dim PName As String = GetProppertyOfTxt(PControl.Name)


            Dim P As PropertyInfo = (From i As PropertyInfo In PObject.GetType.GetProperties Where i.Name = PName).FirstOrDefault

            ' For combos the target is the property named by the combo's ObjectName, and the value
            ' is SelectedValue rather than Text. A combo without an ObjectName property is skipped
            ' completely.
            If PControl.GetType.Name = "SelnoFenCombo" Or PControl.GetType.Name = "SelnoFenComboWithDescription" Then
                Dim PSelectedValue As PropertyInfo = (From i As PropertyInfo In PControl.GetType.GetProperties Where i.Name = "SelectedValue").FirstOrDefault
                Dim ID As Object = PSelectedValue.GetValue(PControl, Nothing)
                P = (From i As PropertyInfo In PControl.GetType.GetProperties Where i.Name = "ObjectName").FirstOrDefault
                If P Is Nothing Then Exit Sub
                PName = P.GetValue(PControl, Nothing)

                P = (From i As PropertyInfo In PObject.GetType.GetProperties Where i.Name = PName).FirstOrDefault
                If IsNothing(P) = False Then
                    ' A Nothing selection on an Int32, Int64 or Int16 property falls to the last
                    ' Else and writes nothing. For a Decimal or Double property it writes nothing
                    ' here and execution continues below, where the combo's Text is converted
                    ' instead.
                    If P.PropertyType.ToString.Contains("Int32") And IsNothing(ID) = False Then
                        P.SetValue(PObject, Convert.ToInt32(ID), Nothing)
                        ProccessControls.Add(PControl.Name)
                        Exit Sub

                    ElseIf P.PropertyType.ToString.Contains("Int64") And IsNothing(ID) = False Then
                        P.SetValue(PObject, Convert.ToInt64(ID), Nothing)
                        ProccessControls.Add(PControl.Name)
                        Exit Sub

                    ElseIf P.PropertyType.ToString.Contains("Decimal") Or P.PropertyType.ToString.Contains("Double") Then
                        If IsNothing(ID) = False Then
                            If P.PropertyType.ToString.Contains("Decimal") Then
                                If ID.ToString <> "" Then
                                    P.SetValue(PObject, Convert.ToDecimal(ID), Nothing)
                                Else
                                    P.SetValue(PObject, Nothing, Nothing)
                                End If

                            End If
                            If P.PropertyType.ToString.Contains("Double") Then
                                If ID.ToString <> "" Then
                                    P.SetValue(PObject, Convert.ToDouble(ID), Nothing)
                                Else
                                    P.SetValue(PObject, Nothing, Nothing)
                                End If

                            End If

                            ProccessControls.Add(PControl.Name)
                            Exit Sub
                        End If

                    ElseIf P.PropertyType.ToString.Contains("Int16") And IsNothing(ID) = False Then
                        P.SetValue(PObject, Convert.ToInt16(ID), Nothing)
                        ProccessControls.Add(PControl.Name)

                        Exit Sub
                    ElseIf IsNothing(ID) = False Then
                        ' A selected value containing the fixed marker text is stored as an empty
                        ' string.
                        If ID.ToString.Contains("هیج مقداری") Then ID = ""
                        P.SetValue(PObject, ID, Nothing)
                        ProccessControls.Add(PControl.Name)
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If

            End If

            ' Controls without "txt" in their name that have children are treated as containers:
            ' each child is processed with the same object. A disabled container is skipped along
            ' with all of its descendants.
            If PControl.Name.Contains("txt") = False Then
                If PControl.HasChildren = True Then
                    If PControl.Enabled = False Then Exit Sub
                    For Each c As Control In PControl.Controls
                        SetInObject(c, PObject)
                    Next
                    Exit Sub
                End If
            End If


            ' Empty text for Int32, Int64 or Int16 is written back to the control as "0" before
            ' conversion. For example, an empty txtAge becomes "0" on screen and Age becomes 0.
            ' Non-numeric text makes Convert throw, and the exception is rethrown.
            If IsNothing(P) = False Then
                If P.PropertyType.ToString.Contains("Int32") Then
                    If PControl.Text = "" Then PControl.Text = "0"
                    P.SetValue(PObject, Convert.ToInt32(PControl.Text), Nothing)
                    ProccessControls.Add(PControl.Name)

                ElseIf P.PropertyType.ToString.Contains("Int64") Then
                    If PControl.Text = "" Then PControl.Text = "0"
                    P.SetValue(PObject, Convert.ToInt64(PControl.Text), Nothing)
                    ProccessControls.Add(PControl.Name)

                ElseIf P.PropertyType.ToString.Contains("Decimal") Or P.PropertyType.ToString.Contains("Double") Then
                    ' Empty text sets a Decimal or Double property to Nothing instead of
                    ' converting it.
                    If P.PropertyType.ToString.Contains("Decimal") Then
                        If PControl.Text <> "" Then
                            P.SetValue(PObject, Convert.ToDecimal(PControl.Text), Nothing)
                        Else
                            P.SetValue(PObject, Nothing, Nothing)
                        End If

                    End If
                    If P.PropertyType.ToString.Contains("Double") Then
                        If PControl.Text <> "" Then
                            P.SetValue(PObject, Convert.ToDouble(PControl.Text), Nothing)
                        Else
                            P.SetValue(PObject, Nothing, Nothing)
                        End If

                    End If

                    ProccessControls.Add(PControl.Name)
                ElseIf P.PropertyType.ToString.Contains("Int16") Then
                    If PControl.Text = "" Then PControl.Text = "0"
                    P.SetValue(PObject, Convert.ToInt16(PControl.Text), Nothing)
                    ProccessControls.Add(PControl.Name)

                Else
                    If PControl.Text.Contains("هیج مقداری") Then PControl.Text = ""
                    P.SetValue(PObject, PControl.Text, Nothing)
                    ProccessControls.Add(PControl.Name)
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Like SetInObject, but fills a nested object that Modify has just created. It records every
    ''' write in ISChanged and adds a Boolean case that reads the control's Checked property.
    ''' </summary>
    Private Sub SetInSubObject(ByVal PControl As Control, ByRef PObject As Object)
        Try
            Dim PName As String = GetProppertyOfTxt(PControl.Name)
            If PControl.Name.IndexOf("txt") >= 0 Then
                PName = PControl.Name.Substring(PControl.Name.IndexOf("txt") + 3)
            End If

            ' Processing stops when the object's ToString text is empty or begins with a space.
            Dim sPname As String = PObject.ToString.Split(" ")(0)
            If sPname = "" Then Exit Sub

            ' A CreateDate or CreatedDate left at Nothing is stamped with Common.Today on every
            ' call, before any control is matched. The stamp does not set ISChanged, so it alone
            ' does not keep the nested object.
            Dim P As PropertyInfo = (From i As PropertyInfo In PObject.GetType.GetProperties Where i.Name = "CreateDate").FirstOrDefault
            If P Is Nothing Then P = (From i As PropertyInfo In PObject.GetType.GetProperties Where i.Name = "CreatedDate").FirstOrDefault
            If Not IsNothing(P) Then

                If P.GetValue(PObject, Nothing) Is Nothing Then P.SetValue(PObject, Common.Today, Nothing)

            End If
            Dim p2 As PropertyInfo = (From i As PropertyInfo In PObject.GetType.GetProperties Where i.Name = PName).FirstOrDefault


            ' When no property matches a non-"txt" container, its unprocessed children are tried.
            ' A disabled container is marked as processed and skipped instead.
            If p2 Is Nothing Then
                If PControl.Name.Contains("txt") = False Then
                    If PControl.HasChildren = True Then
                        If PControl.Enabled = False Then
                            ProccessControls.Add(PControl.Name)
                            Exit Sub
                        End If
                        ' Controls already listed in ProccessControls are skipped, so each
                        ' control's value goes only to the first object that takes it. Controls
                        ' are tracked by Name, so two controls with the same name count as one.
                        For Each c As Control In From Tmpc As Control In PControl.Controls Where ProccessControls.Contains(Tmpc.Name) = False
                            SetInSubObject(c, PObject)
                        Next
                        Exit Sub
                    End If
                End If
            End If


            ' Unlike SetInObject, a combo whose ObjectName names no property of the nested object
            ' ends processing here.
            If PControl.GetType.Name = "SelnoFenCombo" Or PControl.GetType.Name = "SelnoFenComboWithDescription" Then
                Dim PSelectedValue As PropertyInfo = (From i As PropertyInfo In PControl.GetType.GetProperties Where i.Name = "SelectedValue").FirstOrDefault
                Dim ID As Object = PSelectedValue.GetValue(PControl, Nothing)


                p2 = (From i As PropertyInfo In PControl.GetType.GetProperties Where i.Name = "ObjectName").FirstOrDefault

                If p2 Is Nothing Then Exit Sub

                PName = p2.GetValue(PControl, Nothing)
                p2 = (From i As PropertyInfo In PObject.GetType.GetProperties Where i.Name = PName).FirstOrDefault

                If p2 Is Nothing Then Exit Sub
                If p2.PropertyType.ToString.Contains("Int32") And IsNothing(ID) = False Then
                    p2.SetValue(PObject, Convert.ToInt32(ID), Nothing)
                    ProccessControls.Add(PControl.Name)
                    ISChanged = True
                    Exit Sub
                ElseIf p2.PropertyType.ToString.Contains("Int64") And IsNothing(ID) = False Then
                    p2.SetValue(PObject, Convert.ToInt64(ID), Nothing)
                    ProccessControls.Add(PControl.Name)
                    ISChanged = True
                    Exit Sub
                ElseIf p2.PropertyType.ToString.Contains("Decimal") Or p2.PropertyType.ToString.Contains("Double") Then
                    If IsNothing(ID) = False Then
                        If p2.PropertyType.ToString.Contains("Decimal") Then
                            If ID.ToString <> "" Then
                                p2.SetValue(PObject, Convert.ToDecimal(ID), Nothing)
                            Else
                                p2.SetValue(PObject, Nothing, Nothing)
                            End If

                        End If
                        If p2.PropertyType.ToString.Contains("Double") Then
                            If ID.ToString <> "" Then
                                p2.SetValue(PObject, Convert.ToDouble(ID), Nothing)
                            Else
                                p2.SetValue(PObject, Nothing, Nothing)
                            End If

                        End If
                        ProccessControls.Add(PControl.Name)
                        ISChanged = True
                        Exit Sub
                    End If

                ElseIf p2.PropertyType.ToString.Contains("Int16") And IsNothing(ID) = False Then
                    ' The combo's Text is set to "0" when empty, but the value converted is still
                    ' SelectedValue.
                    If PControl.Text = "" Then PControl.Text = "0"
                    p2.SetValue(PObject, Convert.ToInt16(ID), Nothing)
                    ProccessControls.Add(PControl.Name)
                    ISChanged = True
                    Exit Sub
                ElseIf IsNothing(ID) = False Then
                    If ID.ToString.Contains("هیج مقداری") Then ID = ""
                    p2.SetValue(PObject, ID, Nothing)
                    ProccessControls.Add(PControl.Name)
                    ISChanged = True
                    Exit Sub
                Else
                    Exit Sub
                End If
            End If

            If IsNothing(p2) = False Then
                ' As in SetInObject, empty text becomes "0" in the control itself.
                If p2.PropertyType.ToString.Contains("Int32") Then
                    If PControl.Text = "" Then PControl.Text = "0"
                    p2.SetValue(PObject, Convert.ToInt32(PControl.Text), Nothing)
                    ProccessControls.Add(PControl.Name)
                    ISChanged = True

                ElseIf p2.PropertyType.ToString.Contains("Int64") Then
                    If PControl.Text = "" Then PControl.Text = "0"
                    p2.SetValue(PObject, Convert.ToInt64(PControl.Text), Nothing)
                    ProccessControls.Add(PControl.Name)
                    ISChanged = True

                ElseIf p2.PropertyType.ToString.Contains("Decimal") Or p2.PropertyType.ToString.Contains("Double") Then
                    If p2.PropertyType.ToString.Contains("Decimal") Then
                        If PControl.Text <> "" Then
                            p2.SetValue(PObject, Convert.ToDecimal(PControl.Text), Nothing)
                        Else
                            p2.SetValue(PObject, Nothing, Nothing)
                        End If

                    End If
                    If p2.PropertyType.ToString.Contains("Double") Then
                        If PControl.Text <> "" Then
                            p2.SetValue(PObject, Convert.ToDouble(PControl.Text), Nothing)
                        Else
                            p2.SetValue(PObject, Nothing, Nothing)
                        End If

                    End If

                    ProccessControls.Add(PControl.Name)
                    ISChanged = True
                ElseIf p2.PropertyType.ToString.Contains("Boolean") Then

                    Dim PSelectedValue As PropertyInfo = (From i As PropertyInfo In PControl.GetType.GetProperties Where i.Name = "Checked").FirstOrDefault
                    If IsNothing(PSelectedValue) = False Then
                        p2.SetValue(PObject, PSelectedValue.GetValue(PControl, Nothing), Nothing)
                        ProccessControls.Add(PControl.Name)
                        ISChanged = True
                        Exit Sub
                    End If


                ElseIf p2.PropertyType.ToString.Contains("Int16") Then
                    If PControl.Text = "" Then PControl.Text = "0"
                    p2.SetValue(PObject, Convert.ToInt16(PControl.Text), Nothing)
                    ProccessControls.Add(PControl.Name)
                    ISChanged = True
                ElseIf p2.PropertyType.ToString.Contains("String") Then
                    If PControl.Text.Contains("هیج مقداری") Then PControl.Text = ""
                    p2.SetValue(PObject, PControl.Text, Nothing)
                    ProccessControls.Add(PControl.Name)
                    ISChanged = True

                End If

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Pushes each non-indexed public property of Pobject into the controls. With reset True, "" is
    ''' sent for every property, which clears the "txt" controls and sets the combos to -1. IIf
    ''' evaluates both arguments, so each getter still runs during a reset.
    ''' </summary>
    Public Sub ShowInControl(ByRef Controls As Control.ControlCollection, ByVal Pobject As Object, reset As Boolean)
        Try
            For Each pi As PropertyInfo In Pobject.GetType.GetProperties().Where(Function(p) p.GetIndexParameters().Length = 0)
                SetInControls(Controls, pi.Name, IIf(reset, "", pi.GetValue(Pobject, Nothing)))

            Next
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Same as the object version but driven by column names. DBNull values are shown as empty
    ''' text.
    ''' </summary>
    Private Sub ShowInControl(ByRef Controls As Control.ControlCollection, ByVal Pobject As DataRow)
        Try
            Dim Val As Object = Nothing
            For Each pi As DataColumn In Pobject.Table.Columns
                If IsDBNull(Pobject(pi)) Then
                    Val = ""
                Else : Val = Pobject(pi)
                End If
                SetInControls(Controls, pi.ColumnName, Val)

            Next
        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' First pass: each top-level control is written into Pobject. Second pass: for every property
    ''' whose type lies in the DataAccessLayer namespace, a nested object is created and filled from
    ''' the controls the first pass left unused, but only when its key is Nothing. A non-nullable
    ''' Integer key holds a boxed 0, never Nothing, so its sub-object is never created.
    ''' </summary>
    Public Sub Modify(ByRef Controls As Control.ControlCollection, ByRef Pobject As Object)
        Try
            ProccessControls = New List(Of String)
            For Each c As Control In Controls
                SetInObject(c, Pobject)
            Next
            ISChanged = False
            For Each pi As PropertyInfo In (From TmpPi As PropertyInfo In Pobject.GetType.GetProperties() Where TmpPi.ToString.StartsWith("DataAccessLayer."))
                ' PropertyInfo.ToString gives "<type> <name>". A property "Owner As
                ' DataAccessLayer.Person" gives "DataAccessLayer.Person Owner", which looks up a
                ' property named "Person". If no such property exists, the sub-object is skipped.
                ' The data layer names a key column after its table (BI_City.BI_Province beside
                ' BI_Province1), so this tests the key: a key the first pass set keeps its link.
                Dim PropperyObject As PropertyInfo = (From p In Pobject.GetType.GetProperties Where p.Name = pi.ToString.Split(" ")(0).Split(".")(1)).FirstOrDefault
                If PropperyObject IsNot Nothing Then
                    If PropperyObject.GetValue(Pobject, Nothing) Is Nothing Then

                        ' A new instance of the property's type is built from DataAccessLayer.dll
                        ' under PathDll, using the full type name taken from
                        ' PropertyInfo.ToString.
                        pi.SetValue(Pobject, Common.CreateInsnatnceObject(PathDll + "\DataAccessLayer.dll", pi.ToString.Split(" ")(0)), Nothing)
                        ISChanged = False


                        For Each c As Control In From Tmpc As Control In Controls Where ProccessControls.Contains(Tmpc.Name) = False
                            SetInSubObject(c, pi.GetValue(Pobject, Nothing))
                        Next
                        ' If no control wrote into the new object, the property is set back to
                        ' Nothing so an empty sub-object is not kept.
                        If Not ISChanged Then
                            pi.SetValue(Pobject, Nothing, Nothing)
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Public entry to RefreshDataList; it binds FindBaseInfo data and returns the layer's
    ''' CurrentObjectModel.
    ''' </summary>
    Public Function RefreshData(ByRef BindingSourceControl As BindingSource) As Object
        Return RefreshDataList(BindingSourceControl)
    End Function
    ''' <summary>
    ''' Creates DataAccessLayer.EntityName from the shared path rather than PathDll and fills it by
    ''' treating the container as one control. A container without "txt" in its name that has
    ''' children is walked recursively, and if it is disabled nothing is filled. Nested objects are
    ''' not created here, unlike in Modify.
    ''' </summary>
    Public Function GetObjectFromContainer(ByVal EntityName As String, ByVal Pcontainer As Object) As Object
        Try
            ProccessControls = New List(Of String)
            Dim Obj As Object = Common.CreateInsnatnceObject(DataAccessLayer.Common.PathDll + "\DataAccessLayer.dll", "DataAccessLayer." & EntityName)
            SetInObject(Pcontainer, Obj)

            Return Obj
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Fills an existing object from the container, following the same rules as the function
    ''' overload.
    ''' </summary>
    Public Sub GetObjectFromContainer(ByVal RelatedObject As Object, ByVal Pcontainer As Object)
        Try
            ProccessControls = New List(Of String)
            SetInObject(Pcontainer, RelatedObject)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Uses a new binder built with the shared path rather than this instance. Pcontainer is
    ''' late-bound, so it must expose a Controls collection; a Nothing object leaves the controls
    ''' unchanged.
    ''' </summary>
    Public Sub SetObjectInContainer(ByRef Pcontainer As Object, ByVal Pobject As Object)
        Try
            If IsNothing(Pobject) Then Exit Sub
            Dim OBinder As BinderObject = New BinderObject(DataAccessLayer.Common.PathDll)
            OBinder.ShowInControl(Pcontainer.Controls, Pobject, False)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Also sets this instance's PathDll to the shared path as a side effect before showing the
    ''' row.
    ''' </summary>
    Public Sub SetDataRowInContainer(ByRef Pcontainer As Object, ByVal Pobject As DataRow)
        Try
            If IsNothing(Pobject) Then Exit Sub
            PathDll = DataAccessLayer.Common.PathDll
            ShowInControl(Pcontainer.Controls, Pobject)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
End Class
