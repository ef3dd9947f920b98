' Writes values typed by the user to OPC items through the connected group. Each of eight write
' buttons selects a 1-based slot, and that slot's server handle is looked up in ItemServerHandles.
' The item's canonical data type, with the array flag removed, decides how the text in
' OPCItemValueToWrite is converted. For array items, LoadArray fills a typed array of
' OPCItemIsArray(slot) elements from comma-separated text; scalar values are converted directly.
' The value is then sent with SyncWrite, and parse failures or nonzero per-item errors are shown
' in message boxes instead of being raised.
Imports OPCAutomation

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '通用数组赋值函数，从类型化文本中获取数据
    Private Function LoadArray(ByRef AnArray As Array, ByVal CanonDT As Short, _
    ByRef wrTxt As String) As Boolean
        'wrTxt为用逗号分隔的文本字符串
        Dim i As Integer
        Dim iPos As Integer
        Dim NewPos As Integer
        Dim FullLen As Integer

        Try
            ' iPos is the 1-based start of the current field, matching InStr and Mid, which count
            ' from 1; NewPos becomes the position just past the field's end.
            iPos = 1
            FullLen = Len(wrTxt)
            ' Fields are taken in order, one per element. Example: "10,20,30" into a 3-element
            ' array: i=0 finds the comma at 3 and takes Mid(1,2)="10", then iPos becomes 4; i=1
            ' takes "20" up to the comma at 6; the last element runs from 7 to FullLen+1=9, giving
            ' "30".
            For i = AnArray.GetLowerBound(0) To AnArray.GetUpperBound(0) '数组索引
                NewPos = InStr(iPos, wrTxt, ",")
                ' Every element except the last needs a terminating comma, so text with fewer
                ' fields than elements is rejected here before that element is converted.
                If i < AnArray.GetUpperBound(0) Then
                    If NewPos = 0 Then
                        MsgBox("数组索引数值错误！", MsgBoxStyle.Exclamation, "数组装载")
                        LoadArray = False
                        Exit Function
                    End If
                Else
                    ' The last element takes everything to the end of the text, so any surplus
                    ' fields stay in it: "1,2,3" loaded into two elements passes "2,3" to the
                    ' conversion.
                    NewPos = FullLen + 1
                End If

                ' CanonDT must match the element type the caller gave to Array.CreateInstance.
                ' Each branch converts with the matching Convert method, which throws on malformed
                ' or out-of-range text, for example "300" for a byte.
                Select Case CanonDT
                    Case CanonicalDataTypes.CanonDtByte '字节
                        AnArray(i) = Convert.ToByte(Mid(wrTxt, iPos, NewPos - iPos))
                    Case CanonicalDataTypes.CanonDtChar
                        AnArray(i) = Convert.ToSByte(Mid(wrTxt, iPos, NewPos - iPos))
                    Case CanonicalDataTypes.CanonDtWord
                        AnArray(i) = Convert.ToUInt16(Mid(wrTxt, iPos, NewPos - iPos))
                    Case CanonicalDataTypes.CanonDtShort
                        AnArray(i) = Convert.ToInt16(Mid(wrTxt, iPos, NewPos - iPos))
                    Case CanonicalDataTypes.CanonDtDWord
                        AnArray(i) = Convert.ToUInt32(Mid(wrTxt, iPos, NewPos - iPos))
                    Case CanonicalDataTypes.CanonDtLong
                        AnArray(i) = Convert.ToInt32(Mid(wrTxt, iPos, NewPos - iPos))
                    Case CanonicalDataTypes.CanonDtFloat
                        AnArray(i) = Convert.ToSingle(Mid(wrTxt, iPos, NewPos - iPos))
                    Case CanonicalDataTypes.CanonDtDouble
                        AnArray(i) = Convert.ToDouble(Mid(wrTxt, iPos, NewPos - iPos))
                    Case CanonicalDataTypes.CanonDtBool
                        AnArray(i) = Convert.ToBoolean(Mid(wrTxt, iPos, NewPos - iPos))
                    Case CanonicalDataTypes.CanonDtString '字符串
                        ' String elements are stored exactly as written between commas, including
                        ' spaces and empty fields.
                        AnArray(i) = Mid(wrTxt, iPos, NewPos - iPos)
                    Case Else
                        MsgBox("写入数值数据类型错误！", MsgBoxStyle.Exclamation, "数组装载")
                        LoadArray = False
                        Exit Function
                End Select

                ' Skips the comma so the next field starts on its first character.
                iPos = NewPos + 1
            Next i

            ' A zero-length array skips the loop and still returns True.
            LoadArray = True
        Catch Excep As Exception
            ' A conversion exception stops loading partway, so earlier elements stay filled, but
            ' the False result makes the caller abandon the write.
            MsgBox("写入值装载异常： " + Excep.Message, MsgBoxStyle.Exclamation, "异常消息")
            LoadArray = False
        End Try
    End Function


    Private Sub butWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles butWrite7.Click, butWrite6.Click, butWrite5.Click, butWrite4.Click, _
        butWrite3.Click, butWrite2.Click, butWrite1.Click, butWrite0.Click

        Dim iIndex As Short
        ' Both arrays are sized 0..1 and only element 1 is filled, because OPC Automation's
        ' SyncWrite reads handles and values from index 1 up to the item count.
        Dim itmHandleServer(1) As Integer
        Dim itmValue(1) As Object
        Dim oItem As OPCItem
        Dim iCount As Short
        Dim DT As Short
        Dim Value As Array
        Dim Errors As Array

        ' Without a connected group there is nothing to write to, so the click is ignored without
        ' a message.
        If ConnectedGroup Is Nothing Then Exit Sub '未连接

        ' butWriteN maps to slot N+1 because ItemServerHandles, OPCItemIsArray and
        ' OPCItemValueToWrite are indexed by 1-based slots here. A sender with any other name
        ' keeps -1.
        iIndex = -1
        If sender.Name = "butWrite0" Then
            iIndex = 1
        ElseIf sender.Name = "butWrite1" Then
            iIndex = 2
        ElseIf sender.Name = "butWrite2" Then
            iIndex = 3
        ElseIf sender.Name = "butWrite3" Then
            iIndex = 4
        ElseIf sender.Name = "butWrite4" Then
            iIndex = 5
        ElseIf sender.Name = "butWrite5" Then
            iIndex = 6
        ElseIf sender.Name = "butWrite6" Then
            iIndex = 7
        ElseIf sender.Name = "butWrite7" Then
            iIndex = 8
        End If

        Try
            ' iCount tells SyncWrite how many entries, starting at index 1, to send: here the
            ' single selected item.
            iCount = 1
            ' SyncWrite takes server handles, not client handles.
            itmHandleServer(1) = ItemServerHandles(iIndex)
            ' The item is fetched by its server handle to learn its canonical data type, which
            ' decides how the text is parsed.
            oItem = ConnectedGroup.OPCItems.GetOPCItem(ItemServerHandles(iIndex))
            DT = oItem.CanonicalDataType
            ' Array item types carry the 8192 array flag on top of the element type. For example,
            ' an Int16 array reports 8194, which becomes CanonDtShort (2) here.
            If DT > 8192 Then '数组
                DT = DT - 8192 '除去数组位，只获取数值类型
            End If

            Select Case DT
                Case CanonicalDataTypes.CanonDtByte
                    ' A positive OPCItemIsArray value is used as the element count: the branch
                    ' builds a zero-based typed array of that length and lets LoadArray fill it.
                    ' The write is abandoned if loading fails, since LoadArray has already shown
                    ' the reason.
                    If OPCItemIsArray(iIndex) > 0 Then '数组
                        Value = Array.CreateInstance(GetType(Byte), OPCItemIsArray(iIndex))
                        If (LoadArray(Value, DT, OPCItemValueToWrite(iIndex).Text) = False) Then  '加载数组
                            Exit Sub
                        End If
                        itmValue(1) = Value
                    Else
                        ' Scalar text is converted directly; malformed or out-of-range text throws
                        ' and is reported by the Catch below.
                        itmValue(1) = Convert.ToByte(OPCItemValueToWrite(iIndex).Text)
                    End If

                Case CanonicalDataTypes.CanonDtChar
                    If OPCItemIsArray(iIndex) > 0 Then '数组
                        Value = Array.CreateInstance(GetType(SByte), OPCItemIsArray(iIndex))
                        If (LoadArray(Value, DT, OPCItemValueToWrite(iIndex).Text) = False) Then  '加载数组
                            Exit Sub
                        End If
                        itmValue(1) = Value
                    Else
                        itmValue(1) = Convert.ToSByte(OPCItemValueToWrite(iIndex).Text)
                    End If

                Case CanonicalDataTypes.CanonDtWord
                    If OPCItemIsArray(iIndex) > 0 Then '数组
                        Value = Array.CreateInstance(GetType(UInt16), OPCItemIsArray(iIndex))
                        If (LoadArray(Value, DT, OPCItemValueToWrite(iIndex).Text) = False) Then   '加载数组
                            Exit Sub
                        End If
                        itmValue(1) = Value
                    Else
                        itmValue(1) = Convert.ToUInt16(OPCItemValueToWrite(iIndex).Text)
                    End If

                Case CanonicalDataTypes.CanonDtShort
                    If OPCItemIsArray(iIndex) > 0 Then '数组
                        Value = Array.CreateInstance(GetType(Int16), OPCItemIsArray(iIndex))
                        If (LoadArray(Value, DT, OPCItemValueToWrite(iIndex).Text) = False) Then  '加载数组
                            Exit Sub
                        End If
                        itmValue(1) = Value
                    Else
                        itmValue(1) = Convert.ToInt16(OPCItemValueToWrite(iIndex).Text)
                    End If

                Case CanonicalDataTypes.CanonDtDWord
                    If OPCItemIsArray(iIndex) > 0 Then '数组
                        Value = Array.CreateInstance(GetType(UInt32), OPCItemIsArray(iIndex))
                        If (LoadArray(Value, DT, OPCItemValueToWrite(iIndex).Text) = False) Then  '加载数组
                            Exit Sub
                        End If
                        itmValue(1) = Value
                    Else
                        itmValue(1) = Convert.ToUInt32(OPCItemValueToWrite(iIndex).Text)
                    End If

                Case CanonicalDataTypes.CanonDtLong
                    If OPCItemIsArray(iIndex) > 0 Then '数组
                        Value = Array.CreateInstance(GetType(Int32), OPCItemIsArray(iIndex))
                        If (LoadArray(Value, DT, OPCItemValueToWrite(iIndex).Text) = False) Then  '加载数组
                            Exit Sub
                        End If
                        itmValue(1) = Value
                    Else
                        itmValue(1) = Convert.ToInt32(OPCItemValueToWrite(iIndex).Text)
                    End If

                Case CanonicalDataTypes.CanonDtFloat
                    If OPCItemIsArray(iIndex) > 0 Then '数组
                        Value = Array.CreateInstance(GetType(Single), OPCItemIsArray(iIndex))
                        If (LoadArray(Value, DT, OPCItemValueToWrite(iIndex).Text) = False) Then  '加载数组
                            Exit Sub
                        End If
                        itmValue(1) = Value
                    Else
                        itmValue(1) = Convert.ToSingle(OPCItemValueToWrite(iIndex).Text)
                    End If

                Case CanonicalDataTypes.CanonDtDouble
                    If OPCItemIsArray(iIndex) > 0 Then '数组
                        Value = Array.CreateInstance(GetType(Double), OPCItemIsArray(iIndex))
                        If (LoadArray(Value, DT, OPCItemValueToWrite(iIndex).Text) = False) Then  '加载数组
                            Exit Sub
                        End If
                        itmValue(1) = Value
                    Else
                        itmValue(1) = Convert.ToDouble(OPCItemValueToWrite(iIndex).Text)
                    End If

                Case CanonicalDataTypes.CanonDtBool
                    If OPCItemIsArray(iIndex) > 0 Then '数组
                        Value = Array.CreateInstance(GetType(Boolean), OPCItemIsArray(iIndex))
                        If (LoadArray(Value, DT, OPCItemValueToWrite(iIndex).Text) = False) Then  '加载数组
                            Exit Sub
                        End If
                        itmValue(1) = Value
                    Else
                        itmValue(1) = Convert.ToBoolean(OPCItemValueToWrite(iIndex).Text)
                    End If

                Case CanonicalDataTypes.CanonDtString
                    If OPCItemIsArray(iIndex) > 0 Then '数组
                        Value = Array.CreateInstance(GetType(String), OPCItemIsArray(iIndex))
                        If (LoadArray(Value, DT, OPCItemValueToWrite(iIndex).Text) = False) Then  '加载数组
                            Exit Sub
                        End If
                        itmValue(1) = Value
                    Else
                        ' Strings need no conversion, so the entered text is written as is.
                        itmValue(1) = OPCItemValueToWrite(iIndex).Text
                    End If
                Case Else
                    ' Any other canonical type is rejected before anything is sent to the server.
                    MsgBox("写入数值数据类型错误！", MsgBoxStyle.Exclamation, "数据写入")
                    Exit Sub
            End Select

            ' Errors is filled by the server with one code per item, also starting at index 1.
            ConnectedGroup.SyncWrite(iCount, itmHandleServer, itmValue, Errors)
            ' A nonzero code means the server did not complete that item's write; the raw code is
            ' shown.
            If Errors(1) <> 0 Then
                MsgBox("写数据错误: " & Errors(1), MsgBoxStyle.Exclamation, "数据写入")
            End If
        Catch Excep As Exception
            ' Catches parse failures from the scalar conversions as well as exceptions from the
            ' handle lookup, GetOPCItem or SyncWrite.
            MsgBox("写入数值数据异常：" + Excep.Message, MsgBoxStyle.Exclamation, "数据写入")
        End Try
    End Sub 'butWrite_Click

End Class
