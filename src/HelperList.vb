' Copies DataTable rows into objects by matching public property names to column names through
' reflection. DataTableToList builds one new object per row and converts by property type.
' DataTableToClass fills a single object from every row in turn. Both swallow per-property
' failures, leaving that property unchanged, and return Nothing when the outer loop throws, for
' example on a null table.
Imports System.Reflection

Module HelperList
    ''' <summary>
    ''' Data Table to Class
    ''' </summary>
    ''' <typeparam name="tT"></typeparam>
    ''' <param name="table"></param>
    ''' <returns></returns>
    <System.Runtime.CompilerServices.Extension()>
    Public Function DataTableToList(Of tT As {Class, New})(ByVal table As DataTable) As List(Of tT)
        Try

            Dim list As New List(Of tT)
            For Each row As DataRow In table.AsEnumerable()
                Dim obj As New tT
                ' Properties are reflected again for every row, and each one is handled in its own
                ' Try, so one bad cell does not stop the rest of the row.
                Dim properties As PropertyInfo() = obj.GetType().GetProperties()
                For Each propertyInfo As PropertyInfo In properties
                    Try
                        Dim pers_propertyInfo As PropertyInfo = obj.GetType().GetProperty(propertyInfo.Name)
                        ' Enum values are parsed from the cell text by member name or number. This
                        ' check comes before the column-existence test, so an enum property
                        ' without a matching column throws here and keeps its default.
                        If pers_propertyInfo.PropertyType.IsEnum Then
                            pers_propertyInfo.SetValue(obj, [Enum].Parse(pers_propertyInfo.PropertyType, row(propertyInfo.Name).ToString()))
                        Else
                            Dim strType As Type = If(Nullable.GetUnderlyingType(pers_propertyInfo.PropertyType), pers_propertyInfo.PropertyType)
                            If row.Table.Columns.Contains(propertyInfo.Name) Then
                                ' Integer cells are parsed from text. A DBNull cell gives an empty
                                ' string, fails TryParse, and leaves the property at 0.
                                If pers_propertyInfo.PropertyType Is GetType(Integer) Then
                                    Dim num As Integer = 0
                                    Dim isNumeric As Boolean = Integer.TryParse(Convert.ToString(row(propertyInfo.Name)), num)

                                    If isNumeric Then
                                        pers_propertyInfo.SetValue(obj, num, Nothing)
                                    End If

                                ElseIf pers_propertyInfo.PropertyType Is GetType(Boolean) Then
                                    ' An empty or DBNull cell gives False. Otherwise
                                    ' Convert.ToBoolean decides, so a numeric 1 gives True, while
                                    ' text it cannot read throws and the property is skipped.
                                    Dim isChecked As Boolean = Not String.IsNullOrEmpty(Convert.ToString(row(propertyInfo.Name))) AndAlso Convert.ToBoolean(row(propertyInfo.Name))
                                    pers_propertyInfo.SetValue(obj, isChecked, Nothing)

                                ElseIf pers_propertyInfo.PropertyType Is GetType(Integer?) Then
                                    Dim num2 As Integer = 0
                                    Dim isNumeric2 As Boolean = Integer.TryParse(Convert.ToString(row(propertyInfo.Name)), num2)

                                    If isNumeric2 Then
                                        pers_propertyInfo.SetValue(obj, num2, Nothing)
                                    Else
                                        pers_propertyInfo.SetValue(obj, 0, Nothing)
                                    End If

                                ElseIf pers_propertyInfo.PropertyType Is GetType(DateTime?) Then
                                    Dim dateValue As DateTime
                                    Dim isDate As Boolean = DateTime.TryParse(Convert.ToString(row(propertyInfo.Name)), dateValue)

                                    If isDate Then
                                        pers_propertyInfo.SetValue(obj, dateValue, Nothing)
                                    Else
                                        pers_propertyInfo.SetValue(obj, Nothing, Nothing)
                                    End If

                                ElseIf pers_propertyInfo.PropertyType Is GetType(DateTime) Then

                                    Dim dateValue As DateTime
                                    Dim isDate As Boolean = DateTime.TryParse(Convert.ToString(row(propertyInfo.Name)), dateValue)

                                    If isDate Then
                                        pers_propertyInfo.SetValue(obj, dateValue, Nothing)
                                    End If

                                ElseIf pers_propertyInfo.PropertyType Is GetType(Decimal) Then
                                    ' An empty or DBNull cell maps to 0D. Other values go through
                                    ' Convert.ToDecimal, and a failure skips the property.
                                    Dim decimalValue As Decimal = If(String.IsNullOrEmpty(Convert.ToString(row(propertyInfo.Name))), 0D, Convert.ToDecimal(row(propertyInfo.Name)))
                                    pers_propertyInfo.SetValue(obj, decimalValue, Nothing)

                                Else
                                    ' Remaining types convert with ChangeType to the non-nullable
                                    ' form held in strType. When the conversion throws, the inner
                                    ' Catch leaves the property as it was.
                                    pers_propertyInfo.SetValue(obj, Convert.ChangeType(row(propertyInfo.Name), strType), Nothing)

                                End If

                            End If
                        End If

                    Catch ex As Exception

                    End Try
                Next
                ' Every row adds an object, even one whose properties all failed to convert.
                list.Add(obj)
            Next
            Return list
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' One instance is reused for all rows, so with rows A then B the result holds B's values
    ''' wherever B converted. An empty table returns a fresh instance with default values. There is
    ''' no column-existence check, so properties without a matching column throw and are skipped.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function DataTableToClass(Of T As {Class, New})(ByVal table As DataTable) As T
        Try
            Dim ClassList As New T
            For Each row As DataRow In table.AsEnumerable()
                Dim properties As PropertyInfo() = ClassList.GetType().GetProperties()
                For Each propertyInfo As PropertyInfo In properties
                    Try
                        Dim pers_propertyInfo As PropertyInfo = ClassList.GetType().GetProperty(propertyInfo.Name)
                        Dim underlyingType As Type = Nullable.GetUnderlyingType(pers_propertyInfo.PropertyType)
                        ' Only nullable properties receive Nothing for DBNull. For a non-nullable
                        ' value type, DBNull makes ChangeType throw, so the value from the
                        ' previous row is kept.
                        If underlyingType IsNot Nothing AndAlso IsDBNull(row(propertyInfo.Name)) Then
                            pers_propertyInfo.SetValue(ClassList, Nothing, Nothing)
                        Else
                            ' Nullable targets convert to their underlying type. For example, an
                            ' Int64 cell holding 5 becomes Integer 5, which SetValue stores into
                            ' an Integer? property.
                            pers_propertyInfo.SetValue(ClassList, Convert.ChangeType(row(propertyInfo.Name), If(underlyingType, pers_propertyInfo.PropertyType)), Nothing)
                        End If
                    Catch
                    End Try
                Next
            Next
            Return ClassList
        Catch
            Return Nothing
        End Try
    End Function

End Module
