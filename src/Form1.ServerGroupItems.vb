' Runs an OPC client from a Windows Forms UI: it lists local servers whose names begin with "Easy
' OPC Server", connects to the chosen one, creates one subscribed group, and then adds and removes
' a fixed set of eight items. Each handler enables the controls for the next step and disables
' earlier ones, so the buttons impose the order connect, add group, add items, remove items,
' remove group, disconnect. ConnectedOPCServer, ConnectedGroup and ItemServerHandles carry state
' between handlers. Slot numbers 1 to 8 index every per-item array.
Imports OPCAutomation
Partial Public Class Form1
   Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public WithEvents txtNodeName As System.Windows.Forms.TextBox
    Public WithEvents butDisconnectServer As System.Windows.Forms.Button
    Public WithEvents lblOPCNodeName As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label

#End Region
   ''' <summary>
   ''' Used only to enumerate servers in LoadOPCServers and set back to Nothing once the list is
   ''' filled.
   ''' </summary>
   Private WithEvents AnOPCServer As OPCAutomation.OPCServer

   ''' <summary>
   ''' Nothing whenever no connection is open; butAddGroup_Click does not test it and relies on its
   ''' button being enabled only after a successful connect.
   ''' </summary>
   Private WithEvents ConnectedOPCServer As OPCServer

   ''' <summary>
   ''' Nothing until a group is added; the setting handlers skip the server while it is Nothing, so
   ''' edits made beforehand only change the text boxes.
   ''' </summary>
   Private WithEvents ConnectedGroup As OPCGroup

   ''' <summary>
   ''' Fills the server list, then binds each slot to its row of controls; index 0 is never
   ''' assigned, so every loop over these arrays starts at 1.
   ''' </summary>
   Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
      LoadOPCServers()

      OPCItemName(1) = txtTagName0 : OPCItemName(2) = txtTagName1
      OPCItemName(3) = txtTagName2 : OPCItemName(4) = txtTagName3
      OPCItemName(5) = txtTagName4 : OPCItemName(6) = txtTagName5
      OPCItemName(7) = txtTagName6 : OPCItemName(8) = txtTagName7

      OPCItemValue(1) = txtValue0 : OPCItemValue(2) = txtValue1
      OPCItemValue(3) = txtValue2 : OPCItemValue(4) = txtValue3
      ' The pairs are written out of order, but slot n still receives txtValue(n-1); slot 6, for
      ' example, gets txtValue5 on the next line.
      OPCItemValue(5) = txtValue4 : OPCItemValue(7) = txtValue6
      OPCItemValue(8) = txtValue7 : OPCItemValue(6) = txtValue5

      OPCItemValueToWrite(1) = txtValueToWrite0 : OPCItemValueToWrite(2) = txtValueToWrite1
      OPCItemValueToWrite(3) = txtValueToWrite2 : OPCItemValueToWrite(4) = txtValueToWrite3
      OPCItemValueToWrite(5) = txtValueToWrite4 : OPCItemValueToWrite(6) = txtValueToWrite5
      OPCItemValueToWrite(7) = txtValueToWrite6 : OPCItemValueToWrite(8) = txtValueToWrite7

      OPCItemWriteButton(1) = butWrite0 : OPCItemWriteButton(2) = butWrite1
      OPCItemWriteButton(3) = butWrite2 : OPCItemWriteButton(4) = butWrite3
      OPCItemWriteButton(5) = butWrite4 : OPCItemWriteButton(6) = butWrite5
      OPCItemWriteButton(7) = butWrite6 : OPCItemWriteButton(8) = butWrite7

      OPCItemActiveState(1) = chkActiveState0 : OPCItemActiveState(2) = chkActiveState1
      OPCItemActiveState(3) = chkActiveState2 : OPCItemActiveState(4) = chkActiveState3
      OPCItemActiveState(5) = chkActiveState4 : OPCItemActiveState(6) = chkActiveState5
      OPCItemActiveState(7) = chkActiveState6 : OPCItemActiveState(8) = chkActiveState7

      OPCItemSyncReadButton(1) = butSyncRead0 : OPCItemSyncReadButton(2) = butSyncRead1
      OPCItemSyncReadButton(3) = butSyncRead2 : OPCItemSyncReadButton(4) = butSyncRead3
      OPCItemSyncReadButton(5) = butSyncRead4 : OPCItemSyncReadButton(6) = butSyncRead5
      OPCItemSyncReadButton(7) = butSyncRead6 : OPCItemSyncReadButton(8) = butSyncRead7

      OPCItemQuality(1) = txtQuality0 : OPCItemQuality(2) = txtQuality1
      OPCItemQuality(3) = txtQuality2 : OPCItemQuality(4) = txtQuality3
      OPCItemQuality(5) = txtQuality4 : OPCItemQuality(6) = txtQuality5
      OPCItemQuality(7) = txtQuality6 : OPCItemQuality(8) = txtQuality7
   End Sub

   ''' <summary>
   ''' GetOPCServers returns an array whose bounds are read with LBound/UBound rather than assumed.
   ''' Mid is 1-based, so it compares the first 15 characters, and a shorter name can never match.
   ''' </summary>
   Public Sub LoadOPCServers()
      Try
         AnOPCServer = New OPCAutomation.OPCServer
         Dim AllOPCServerList
         Dim i As Short
                                    '创建OPC服务器实例
         AllOPCServerList = AnOPCServer.GetOPCServers
         For i = LBound(AllOPCServerList) To UBound(AllOPCServerList)

            ' Filter all servers started with 'Easy OPC Server'
            If Mid(AllOPCServerList(i).ToString, 1, 15) = "Easy OPC Server" Then
               lstOPCServer.Items.Add(AllOPCServerList(i))
            End If
         Next
         ' On an exception the catch shows a message, this release is skipped, and the list keeps
         ' any servers already added.
         AnOPCServer = Nothing
      Catch err As Exception
         MsgBox("装载OPC服务器失败： " & err.Message, MsgBoxStyle.Exclamation, "异常消息")
      End Try
   End Sub

   Private Sub lstOPCServer_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstOPCServer.SelectedIndexChanged
      ' txtServerName is what butServerConnect_Click passes to Connect as the server name.
      txtServerName.Text = lstOPCServer.Text
   End Sub

   Private Sub butServerConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butServerConnect.Click
      ' InStr returns a position, and any nonzero position counts as True, so connecting is
      ' refused while the name box still contains the prompt word.
      If InStr(txtServerName.Text, "选择", CompareMethod.Binary) Then
         MsgBox("必须先从列表中选择一个OPC服务器！", MsgBoxStyle.Exclamation, "OPC 连接")
         Exit Sub
      End If

      Try
         ConnectedOPCServer = New OPCAutomation.OPCServer
         ' If Connect throws, none of the UI changes below run, and the catch resets the state.
         ConnectedOPCServer.Connect(txtServerName.Text, txtNodeName.Text) '连接已选择的OPC服务器
         butDisconnectServer.Enabled = True
         butServerConnect.Enabled = False
         lstOPCServer.Enabled = False
         txtServerName.Enabled = False
         ' enable group settings
         txtGroupName.Enabled = True
         txtUpdateRate.Enabled = True
         txtDeadBand.Enabled = True
         chkGroupActive.Enabled = True
         butAddGroup.Enabled = True
      Catch err As Exception
         ' Dropping the instance keeps the IsNot Nothing test in butDisconnectServer_Click
         ' accurate after a failed connect.
         butDisconnectServer.Enabled = False
         ConnectedOPCServer = Nothing
         MsgBox("连接OPC服务器失败： " & err.Message, MsgBoxStyle.Exclamation, "异常消息")
      End Try
   End Sub

   Private Sub butDisconnectServer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butDisconnectServer.Click
      If ConnectedOPCServer IsNot Nothing Then
         Try
            ConnectedOPCServer.Disconnect() ''断开OPC服务器的连接
         Catch err As Exception
            MsgBox("断开OPC连接失败： " & err.Message, MsgBoxStyle.Exclamation, "异常消息")
         Finally
            ' Runs even when Disconnect throws, so the form always returns to the server-selection
            ' state.
            ConnectedOPCServer = Nothing
            butServerConnect.Enabled = True
            lstOPCServer.Enabled = True
            txtServerName.Enabled = True
            butDisconnectServer.Enabled = False
            txtGroupName.Enabled = False
            txtUpdateRate.Enabled = False
            txtDeadBand.Enabled = False
            chkGroupActive.Enabled = False
            butAddGroup.Enabled = False
         End Try
      End If
   End Sub

   Private Sub butAddGroup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAddGroup.Click
      Try
         ' The defaults are set before Add because they apply to groups created afterwards.
         ' CheckState converts implicitly, with Checked as active. Val yields 0 for text without a
         ' leading number ("abc" gives 0, "50%" gives 50).
         ConnectedOPCServer.OPCGroups.DefaultGroupIsActive = chkGroupActive.CheckState
         ConnectedOPCServer.OPCGroups.DefaultGroupDeadband = Val(txtDeadBand.Text)
         ConnectedGroup = ConnectedOPCServer.OPCGroups.Add(txtGroupName.Text)
         ConnectedGroup.UpdateRate = Val(txtUpdateRate.Text)
         ' The subscription is turned on only after the update rate is set on the new group.
         ConnectedGroup.IsSubscribed = True
                                 '添加组，添加后不能在添加组
         txtGroupName.Enabled = False
         butAddGroup.Enabled = False
         butRemoveGroup.Enabled = True
         butAddItems.Enabled = True

         Dim counter As Short
         For counter = 1 To NUMITEMS
            OPCItemName(counter).Enabled = True
         Next
         ' Disconnecting is blocked while a group exists; butRemoveGroup_Click re-enables it.
         butDisconnectServer.Enabled = False
      Catch err As Exception
         MsgBox("添加组别失败： " & err.Message, MsgBoxStyle.Exclamation, "异常消息")
      End Try
   End Sub

   Private Sub butRemoveGroup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRemoveGroup.Click
      If ConnectedGroup IsNot Nothing Then
         Try
            ' The group is removed by the name currently in txtGroupName, which stays disabled
            ' while the group exists, so it still matches the name used in Add.
            ConnectedOPCServer.OPCGroups.Remove(txtGroupName.Text)   '移出组别
         Catch err As Exception
            MsgBox("移除组别失败： " & err.Message, MsgBoxStyle.Exclamation, "异常消息")
         Finally
            ' Runs even when Remove fails, so the form always returns to the add-group state.
            ConnectedGroup = Nothing
            txtGroupName.Enabled = True
            butAddGroup.Enabled = True
            butRemoveGroup.Enabled = False
            butAddItems.Enabled = False
            butRemoveItems.Enabled = False

            Dim counter As Short
            For counter = 1 To NUMITEMS
               OPCItemName(counter).Enabled = False
            Next

            butDisconnectServer.Enabled = True
         End Try
      End If
   End Sub

   Private Sub txtUpdateRate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUpdateRate.TextChanged
      If ConnectedGroup IsNot Nothing Then
         Try
            ' This fires on every keystroke, so typing "100" sets the rate to 1, then 10, then
            ' 100.
            ConnectedGroup.UpdateRate = Val(txtUpdateRate.Text)    '更新速率
         Catch Err As Exception
            MsgBox("标签更新速率变更失败： " & Err.Message, MsgBoxStyle.Exclamation, "异常消息")
         End Try
      End If
   End Sub

   Private Sub txtDeadBand_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDeadBand.TextChanged
      If ConnectedGroup IsNot Nothing Then
         Try
            ' This handler also fires per keystroke and skips the server until a group exists.
            ConnectedGroup.DeadBand = Val(txtDeadBand.Text)    '无作用区域的百分比
         Catch err As Exception
            MsgBox("无作用区域百分比变更失败： " & err.Message, MsgBoxStyle.Exclamation, "异常消息")
         End Try
      End If
   End Sub

   Private Sub chkGroupActive_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkGroupActive.CheckedChanged
      If ConnectedGroup IsNot Nothing Then
         Try
            ' The CheckState value converts implicitly to the group's Boolean IsActive.
            ConnectedGroup.IsActive = chkGroupActive.CheckState   '激活状态
         Catch err As Exception
            MsgBox("组激活变更失败： " & err.Message, MsgBoxStyle.Exclamation, "异常消息")
         End Try
      End If
   End Sub

   Private Sub butAddItems_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAddItems.Click
      If ConnectedGroup Is Nothing Then Exit Sub

      Try
         Dim Errors As Array
         ' The count and both loops use the literal 8. The parameter arrays are filled from index
         ' 1, as AddItems reads them.
         Dim NumItems As Integer = 8
         Dim counter As Short
                                                   '指定ItemsID和客户端的句柄
         For counter = 1 To 8
            OPCItemIDs(counter) = OPCItemName(counter).Text
            OPCItemIsArray(counter) = 0
            ' The client handle equals the slot number, so a value the server reports for an item
            ' can be routed back to its row.
            ClientHandles(counter) = counter
            ' The check boxes are ticked to match DefaultIsActive = True, which is set just before
            ' AddItems.
            OPCItemActiveState(counter).CheckState = CheckState.Checked
         Next

         ConnectedGroup.OPCItems.DefaultIsActive = True                                          '激活  Item
         ' AddItems fills ItemServerHandles and Errors per slot; an Errors entry of 0 means that
         ' slot's item was added.
         ConnectedGroup.OPCItems.AddItems(NumItems, OPCItemIDs, ClientHandles, ItemServerHandles, Errors)

         Dim HasValidItem As Boolean = False '是否有 Valid Item 
         Dim ErrorCounter As Short

         For counter = 1 To 8
            If Errors(counter) = 0 Then
               OPCItemValueToWrite(counter).Enabled = True
               OPCItemWriteButton(counter).Enabled = True
               OPCItemActiveState(counter).Enabled = True
               OPCItemSyncReadButton(counter).Enabled = True
               HasValidItem = True
               OPCItemValue(counter).Enabled = True
            Else
               ' A zero handle marks the slot as unused, so butRemoveItems_Click leaves it out of
               ' the remove call.
               ItemServerHandles(counter) = 0
               OPCItemValueToWrite(counter).Enabled = False
               OPCItemWriteButton(counter).Enabled = False
               OPCItemActiveState(counter).Enabled = False
               OPCItemSyncReadButton(counter).Enabled = False
               OPCItemValue(counter).Enabled = False
               OPCItemValue(counter).Text = "OPC Add Item Fail"
            End If
         Next
         ' If at least one item succeeded, the names are frozen and removal is offered. For
         ' example, with 3 of 8 valid, 5 rows show the failure text. If none succeeded, Add stays
         ' enabled so the names can be corrected and retried.
         If HasValidItem = True Then
            butAddItems.Enabled = False
            For ErrorCounter = 1 To 8
               OPCItemName(ErrorCounter).Enabled = False
            Next
            ' The group cannot be removed until its items are removed first.
            butRemoveGroup.Enabled = False
            butRemoveItems.Enabled = True
         Else
            MsgBox("标签添加失败，检查标签名称后再添加！ ", MsgBoxStyle.Exclamation, "添加标签")
         End If
      Catch Err As Exception
         MsgBox("标签添加失败： " & Err.Message, MsgBoxStyle.Exclamation, "异常消息")
      End Try
   End Sub

   Private Sub butRemoveItems_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRemoveItems.Click
      ' OrElse keeps Count from being read on a Nothing group.
      If ConnectedGroup Is Nothing OrElse ConnectedGroup.OPCItems.Count = 0 Then Exit Sub

      Try
         Dim NumItemsToRemove As Short = 0
         ' Nonzero handles are packed into positions 1 to N. If only slots 2 and 5 hold handles,
         ' ItemsToRemove(1) and ItemsToRemove(2) get them, and N is 2.
         Dim ItemsToRemove(NUMITEMS) As Integer
         Dim Errors As Array

         Dim counter As Short
         For counter = 1 To NUMITEMS
            If ItemServerHandles(counter) <> 0 Then
               NumItemsToRemove = NumItemsToRemove + 1
               ItemsToRemove(NumItemsToRemove) = ItemServerHandles(counter)
            End If
         Next

         ConnectedGroup.OPCItems.Remove(NumItemsToRemove, ItemsToRemove, Errors)

         Dim ValidItemCount As Short
         For ValidItemCount = 1 To NumItemsToRemove
            ' Errors is indexed by packed position, not by slot, so a failure at position 2 in the
            ' example above refers to slot 5.
            If Errors(ValidItemCount) <> 0 Then
               MsgBox("移除标签失败，检查标签名称后再添加！ ", MsgBoxStyle.Exclamation, "移除标签")
            End If
         Next
      Catch Err As Exception
         MsgBox("移除标签失败： " & Err.Message, MsgBoxStyle.Exclamation, "异常消息")
      Finally
         ' Runs even when Remove throws, so every handle is cleared and the rows reset; the form
         ' then treats all items as gone whatever the server reported.
         Dim counter As Short
         For counter = 1 To NUMITEMS
            ItemServerHandles(counter) = 0
            OPCItemValueToWrite(counter).Enabled = False
            OPCItemWriteButton(counter).Enabled = False
            OPCItemActiveState(counter).Enabled = False
            OPCItemSyncReadButton(counter).Enabled = False
         Next
         butAddItems.Enabled = True
         butRemoveGroup.Enabled = True
         butRemoveItems.Enabled = False

         For counter = 1 To NUMITEMS
            ' The name boxes are reopened so that the next butAddItems_Click can add a fresh set
            ' of IDs to the same group.
            OPCItemName(counter).Enabled = True
            OPCItemIsArray(counter) = 0
         Next
      End Try
   End Sub
End Class
