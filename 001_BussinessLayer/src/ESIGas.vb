Option Compare Text
Public Class ESIGas
    ''' <summary>
    ''' Writes each dictionary value onto the destination's public property of the same name through
    ''' reflection, converting the string to the property's type with CTypeDynamic. Keys with no
    ''' matching property are ignored.
    ''' </summary>
    Public Shared Sub CopyJsonObject(SourceObject As Dictionary(Of String, String), ByRef DestenitionObject As Object, Optional ByVal NullValueINcluded As Boolean = False)
        Try
            Dim FilteredSourceObject As IEnumerable(Of KeyValuePair(Of String, String)) = From z In SourceObject Where Not (z.Value Is Nothing)
            ' By default Nothing values are dropped. When they are included, Nothing and
            ' whitespace values also pass the check below and may be written.
            If NullValueINcluded = True Then
                FilteredSourceObject = SourceObject
            End If
            For Each item As Object In FilteredSourceObject
                Dim Propertinfo As Reflection.PropertyInfo
                ' Any key containing "Extra_" has it removed before lookup, so "Extra_Name" and
                ' "Name" target the same property.
                If item.Key.ToString.Contains("Extra_") Then
                    Propertinfo = DestenitionObject.GetType.GetProperty(item.Key.ToString.Replace("Extra_", ""))
                Else
                    Propertinfo = DestenitionObject.GetType.GetProperty(item.Key)
                End If
                If Not IsNothing(Propertinfo) Then
                    If NullValueINcluded OrElse Not String.IsNullOrWhiteSpace(item.Value) Then
                        ' The text "null", in any case, is never written; a real Nothing is
                        ' written only when included.
                        If item.Value Is Nothing OrElse item.Value.ToLower <> "null" Then
                            If Propertinfo.CanWrite Then
                                ' A failed conversion or setter is swallowed, and the remaining
                                ' keys are still copied.
                                Try
                                    Propertinfo.SetValue(DestenitionObject, CTypeDynamic(item.Value, Propertinfo.PropertyType), Nothing)
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
