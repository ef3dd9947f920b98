' Lets the user work with up to eight OPC items on a connected group through button-driven
' synchronous reads, checkbox-driven active-state changes and a DataChange callback that refreshes
' the same value and quality text boxes. Each handler maps the raised control's name to a slot
' number from 1 to 8, and that slot indexes the shared ItemServerHandles, OPCItemValue,
' OPCItemActiveState and OPCItemQuality arrays. The read and active-state handlers do nothing
' until ConnectedGroup is set. Exit tears down items, group and server connection in that order
' before ending the process. Errors surface as message boxes rather than propagating.
Imports System

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "EasyDAClient Methods"
    ' Private variables to maintain state of ActiveState, item leaves and value

    ' Handles all synchronous reads
    Private Sub butSyncRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSyncRead7.Click, butSyncRead6.Click, butSyncRead5.Click, butSyncRead4.Click, butSyncRead3.Click, butSyncRead2.Click, butSyncRead1.Click, butSyncRead0.Click
        ' Handles reading data
        If Not ConnectedGroup Is Nothing Then
            ' determine the item sender
            Dim iIndex As Int16 = -1
            ' Button names ending 0 to 7 map to slots 1 to 8, so butSyncRead3 selects slot 4.
            If sender.Name = "butSyncRead0" Then
                iIndex = 1
            ElseIf sender.Name = "butSyncRead1" Then
                iIndex = 2
            ElseIf sender.Name = "butSyncRead2" Then
                iIndex = 3
            ElseIf sender.Name = "butSyncRead3" Then
                iIndex = 4
            ElseIf sender.Name = "butSyncRead4" Then
                iIndex = 5
            ElseIf sender.Name = "butSyncRead5" Then
                iIndex = 6
            ElseIf sender.Name = "butSyncRead6" Then
                iIndex = 7
            ElseIf sender.Name = "butSyncRead7" Then
                iIndex = 8
            End If
            ' Any exception raised by the read or the display below is reported in a message box
            ' instead of escaping the click handler.
            Try

                ' Note that this example uses a synchronous read.  An asynchronous
                ' read command could also be performed.
                Dim ReadItemList(1) As Int32
                ' The OPC call fills ItemValues and Errors with one entry per requested item,
                ' addressed from index 1.
                Dim ItemValues As Array
                Dim Errors As Array
                Dim NumItems As Int16

                NumItems = 1
                ' Only element 1 is filled, because OPC automation arrays start at 1 and element 0
                ' is ignored.
                ReadItemList(1) = ItemServerHandles(iIndex)

                ' OPCDevice forces the value to come from the device instead of the server cache,
                ' so the call blocks until the device answers.
                ConnectedGroup.SyncRead( _
                    OPCAutomation.OPCDataSource.OPCDevice, _
                    NumItems, _
                    ReadItemList, _
                    ItemValues, _
                    Errors)

                ' Display values if there's no error
                If Errors(1) = 0 Then
                    ' An array value is joined into one string, for example elements 3, 7, 9
                    ' become "3, 7, 9", with no separator after the last element.
                    If IsArray(ItemValues(1)) Then
                        ' Item value (a) is an array, loop to enter entire array
                        ' onto text box
                        Dim arr As Array
                        Dim Str As String
                        Dim Ind As Int32
                        arr = ItemValues(1)
                        OPCItemValue(iIndex).Text = ""
                        For Ind = arr.GetLowerBound(0) To arr.GetUpperBound(0)
                            If Ind = arr.GetUpperBound(0) Then
                                Str = ""
                            Else
                                Str = ", "
                            End If
                            OPCItemValue(iIndex).Text = OPCItemValue(iIndex).Text & arr(Ind) & Str
                        Next
                    Else
                        ' Item value (a) is a single value, add value to text box
                        OPCItemValue(iIndex).Text = ItemValues(1)
                    End If
                Else
                    ' A nonzero error code for the item is shown in a message box, and the text
                    ' box keeps its old value.
                    MsgBox("读数据错误: " & Errors(1), MsgBoxStyle.Exclamation, "数据读取")
                End If

            Catch ex As Exception
                MsgBox("读数值数据异常：" & ex.Message, MsgBoxStyle.Exclamation, "数据读取")
            End Try
        End If
    End Sub

    ' Handles all active state change events
    Private Sub chkActiveState_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkActiveState7.CheckedChanged, chkActiveState6.CheckedChanged, chkActiveState5.CheckedChanged, chkActiveState4.CheckedChanged, chkActiveState3.CheckedChanged, chkActiveState2.CheckedChanged, chkActiveState1.CheckedChanged, chkActiveState0.CheckedChanged
        If Not ConnectedGroup Is Nothing Then
            Dim iIndex As Int16 = -1
            ' Uses the same name-to-slot mapping as the read buttons, so chkActiveState0 selects
            ' slot 1.
            If sender.Name = "chkActiveState0" Then
                iIndex = 1
            ElseIf sender.Name = "chkActiveState1" Then
                iIndex = 2
            ElseIf sender.Name = "chkActiveState2" Then
                iIndex = 3
            ElseIf sender.Name = "chkActiveState3" Then
                iIndex = 4
            ElseIf sender.Name = "chkActiveState4" Then
                iIndex = 5
            ElseIf sender.Name = "chkActiveState5" Then
                iIndex = 6
            ElseIf sender.Name = "chkActiveState6" Then
                iIndex = 7
            ElseIf sender.Name = "chkActiveState7" Then
                iIndex = 8
            End If
            Dim NumItems As Int16
            Dim Errors As Array
            Dim ChangeItemList(1) As Integer
            Dim bActive As Boolean

            Try
                NumItems = 1

                ' CheckState converts to Boolean, so Checked and Indeterminate both mean active
                ' and only Unchecked means inactive.
                bActive = OPCItemActiveState(iIndex).CheckState

                ChangeItemList(1) = ItemServerHandles(iIndex)

                ' Activating or deactivating the item controls whether the server sends DataChange
                ' callbacks for it; the per-item Errors result is not examined.
                ConnectedGroup.OPCItems.SetActive( _
                    NumItems, _
                    ChangeItemList, _
                    bActive, _
                    Errors)

            Catch ex As Exception
                MsgBox("标签激活状态变更异常：" & ex.Message, MsgBoxStyle.Exclamation, "标签激活")
            End Try
        End If
    End Sub

    ' Handles assigning the new data to text boxes upon a callback
    Private Sub ConnectedGroup_DataChange(ByVal TransactionID As Integer, ByVal NumItems As Integer, ByRef ClientHandles As System.Array, ByRef ItemValues As System.Array, ByRef Qualities As System.Array, ByRef TimeStamps As System.Array) Handles ConnectedGroup.DataChange
        ' An exception on any item stops the loop, so later items in the same callback are not
        ' updated.
        Try
            'Callback procedure for group object data request.

            Dim K As Int16
            ' Items are addressed from 1 to NumItems, and each client handle doubles as the slot
            ' index 1 to 8 used by the buttons and checkboxes.
            For K = 1 To NumItems
                ' Item value (a) is an array, loop to enter entire array
                ' onto text box
                If IsArray(ItemValues(K)) Then
                    Dim arr As Array
                    Dim Str As String
                    Dim Ind As Int32
                    arr = ItemValues(K)
                    ' Records the element count as upper bound plus one, so bounds 0 to 4 give 5;
                    ' this assumes a zero lower bound.
                    OPCItemIsArray(ClientHandles(K)) = arr.GetUpperBound(0) + 1
                    OPCItemValue(ClientHandles(K)).Text = ""
                    For Ind = arr.GetLowerBound(0) To arr.GetUpperBound(0)
                        If Ind = arr.GetUpperBound(0) Then
                            Str = ""
                        Else
                            Str = ", "
                        End If
                        OPCItemValue(ClientHandles(K)).Text = OPCItemValue(ClientHandles(K)).Text & arr(Ind) & Str
                    Next
                Else
                    ' Item value (a) is a single value, add value to text box
                    OPCItemValue(ClientHandles(K)).Text = ItemValues(K)
                End If
                ' Good needs every bit of the quality mask set; otherwise the Uncertain bits are
                ' tested, and anything else is labelled Bad.
                If (Qualities(K) And OPCAutomation.OPCQuality.OPCQualityMask) = OPCAutomation.OPCQuality.OPCQualityMask Then
                    OPCItemQuality(ClientHandles(K)).Text = "Good"
                ElseIf (Qualities(K) And OPCAutomation.OPCQuality.OPCQualityUncertain) = OPCAutomation.OPCQuality.OPCQualityUncertain Then
                    OPCItemQuality(ClientHandles(K)).Text = "Uncertain"
                Else : OPCItemQuality(ClientHandles(K)).Text = "Bad"
                End If
            Next K
        Catch ex As Exception
            MsgBox("标签数据更新异常：" & ex.Message, MsgBoxStyle.Exclamation, "标签更新")
        End Try
    End Sub

    ' Handles the exit button click event
    Private Sub ExitExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitExample.Click
        ' Items are removed before their group and the group before the server connection, so each
        ' object is released while its owner still exists.
        butRemoveItems_Click(butRemoveItems, New System.EventArgs)
        butRemoveGroup_Click(butRemoveGroup, New System.EventArgs)
        ' After disconnecting, End terminates the whole application immediately without running
        ' normal form closing.
        butDisconnectServer_Click(butDisconnectServer, New System.EventArgs)
        End
    End Sub

    ' Raises above events
#End Region

    ''' <summary>
    ''' The values match COM VARIANT type codes, for example 2 for a 16-bit signed integer, 5 for a
    ''' double and 8 for a string.
    ''' </summary>
    Public Enum CanonicalDataTypes As Short
        CanonDtByte = 17
        CanonDtChar = 16
        CanonDtWord = 18
        CanonDtShort = 2
        CanonDtDWord = 19
        CanonDtLong = 3
        CanonDtFloat = 4
        CanonDtDouble = 5
        CanonDtBool = 11
        CanonDtString = 8
    End Enum

End Class
