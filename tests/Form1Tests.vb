' WinForms under Mono is used from one thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test shows a real Form1 on the stand-in's shipped server file and drives it as a user does.
' Tag values are shared by the whole run, so a test that writes a tag puts it back.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own Form1.
    ''' Dispose then takes it back down so that no group stays in the shared LiveGroups list and
    ''' picks up later tests' writes.
    ''' </summary>
    Private ReadOnly Form As New Form1

    Public Sub New()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The order matters because each step unlocks the next: items are removed before the
        ' group, and the group before the server. While items are added the form keeps Remove
        ' Group disabled, and while a group exists it keeps Disconnect disabled. Checking Enabled
        ' lets a test that stopped at any stage be undone from there.
        For Each Button As Button In {Form.butRemoveItems, Form.butRemoveGroup, Form.butDisconnectServer}
            If Button.Enabled Then Button.PerformClick()
        Next
        Form.Close()
    End Sub

    ' Runs the action and returns the captions of the message boxes it showed, closing each.
    Private Function Boxes(ByVal Action As Action) As List(Of String)
        Dim Captions As New List(Of String)
        ' This Timer has Tick and Interval, so it is the WinForms timer, and it fires on the UI
        ' thread while a modal box pumps messages. That is what lets a box be closed from inside
        ' the PerformClick that opened it; without it the test would hang on the first box. Only
        ' forms listed in Application.OpenForms are seen, and an action that shows none gives an
        ' empty list.
        Using Closer As New Timer With {.Interval = 100}
            AddHandler Closer.Tick, Sub()
                                        For Each Open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                            If Open IsNot Form Then Captions.Add(Open.Text) : Open.Close()
                                        Next
                                    End Sub
            Closer.Start()
            Action()
        End Using
        Return Captions
    End Function

    Private Sub Connect()
        ' Index 0 is "Easy OPC Server.Demo.1", the first name the load test expects in the list.
        Form.lstOPCServer.SelectedIndex = 0
        Form.butServerConnect.PerformClick()
    End Sub

    Private Sub AddGroupAndTags()
        Connect()
        Form.butAddGroup.PerformClick()
        Form.butAddItems.PerformClick()
    End Sub

    ''' <summary>
    ''' Row picks the controls by name, so Write(1, "77") types into txtValueToWrite1 and clicks
    ''' butWrite1. The captions of any boxes the click showed are returned.
    ''' </summary>
    Private Function Write(ByVal Row As Integer, ByVal Text As String) As List(Of String)
        Form.Controls("txtValueToWrite" & Row).Text = Text
        Return Boxes(Sub() CType(Form.Controls("butWrite" & Row), Button).PerformClick())
    End Function

    <Fact>
    Public Sub LoadListsOnlyTheServersWithThePrefix()
        Assert.Equal({"Easy OPC Server.Demo.1", "Easy OPC Server.Demo.2"}, Form.lstOPCServer.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub PickingAServerPutsItsNameInTheServerBox()
        Form.lstOPCServer.SelectedIndex = 1
        Assert.Equal("Easy OPC Server.Demo.2", Form.txtServerName.Text)
    End Sub

    <Fact>
    Public Sub ConnectUnlocksTheGroupSettingsAndDisconnectLocksThemAgain()
        Connect()
        Assert.True(Form.butDisconnectServer.Enabled)
        Assert.True(Form.txtGroupName.Enabled And Form.butAddGroup.Enabled)
        Assert.False(Form.butServerConnect.Enabled Or Form.lstOPCServer.Enabled)

        Form.butDisconnectServer.PerformClick()
        Assert.True(Form.butServerConnect.Enabled And Form.lstOPCServer.Enabled And Form.txtServerName.Enabled)
        Assert.False(Form.txtGroupName.Enabled Or Form.butAddGroup.Enabled Or Form.butDisconnectServer.Enabled)
    End Sub

    <Fact>
    Public Sub ConnectIsRefusedWithNoServerPickedOrAnotherNode()
        Assert.Equal({"OPC 连接"}, Boxes(Sub() Form.butServerConnect.PerformClick()))
        Assert.False(Form.butDisconnectServer.Enabled)

        Form.txtNodeName.Text = "plc-host.invalid"
        Form.lstOPCServer.SelectedIndex = 0
        Assert.Equal({"异常消息"}, Boxes(Sub() Form.butServerConnect.PerformClick()))
        Assert.False(Form.butDisconnectServer.Enabled Or Form.butAddGroup.Enabled)
        Assert.True(Form.butServerConnect.Enabled)
    End Sub

    <Fact>
    Public Sub AddingAGroupUnlocksTheTagNamesAndRemovingItLocksThem()
        Connect()
        Form.butAddGroup.PerformClick()
        Assert.True(Form.txtTagName0.Enabled And Form.txtTagName7.Enabled And Form.butAddItems.Enabled)
        Assert.False(Form.butDisconnectServer.Enabled Or Form.butAddGroup.Enabled)

        Form.butRemoveGroup.PerformClick()
        Assert.False(Form.txtTagName0.Enabled Or Form.txtTagName7.Enabled Or Form.butAddItems.Enabled)
        Assert.True(Form.butDisconnectServer.Enabled And Form.butAddGroup.Enabled)
    End Sub

    <Fact>
    Public Sub TypedUpdateRateAndDeadbandReachTheGroup()
        Connect()
        Form.butAddGroup.PerformClick()
        Form.txtUpdateRate.Text = "250"
        Form.txtDeadBand.Text = "5"
        ' ConnectedGroup is a non-public instance property reached by reflection. Group is typed
        ' Object, so UpdateRate and DeadBand below are late-bound. No button is pressed, so this
        ' checks that typing in the boxes alone updates the group.
        Dim Group As Object = GetType(Form1).GetProperty("ConnectedGroup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Form)
        Assert.Equal(250, Group.UpdateRate)
        Assert.Equal(5.0F, Group.DeadBand)
    End Sub

    <Fact>
    Public Sub SwitchingTheGroupOffHoldsBackChangesUntilItIsOnAgain()
        AddGroupAndTags()
        ' Switching the group off raises nothing. The write that follows stores 77 in the tag, but
        ' Report exits because the group is inactive, so row 1 still shows -20000. Switching it on
        ' reports every active item, which brings 77 in. The last line puts the shared tag back.
        Assert.Empty(Boxes(Sub() Form.chkGroupActive.Checked = False))
        Assert.Empty(Write(1, "77"))
        Assert.Equal("-20000", Form.txtValue1.Text)

        Assert.Empty(Boxes(Sub() Form.chkGroupActive.Checked = True))
        Assert.Equal("77", Form.txtValue1.Text)
        Write(1, "-20000")
    End Sub

    <Fact>
    Public Sub AddedTagsShowTheirValuesAndQualities()
        AddGroupAndTags()
        ' These values come from the DataChange raised inside AddItems, since no read is clicked.
        ' Row 5 holds an array and is shown joined with ", ", while rows 6 and 7 carry Uncertain
        ' and Bad quality.
        Assert.Equal({"100", "-20000", "3.25", "True", "Pump running", "1, 2, 3", "1.5", "0"},
                     {Form.txtValue0.Text, Form.txtValue1.Text, Form.txtValue2.Text, Form.txtValue3.Text,
                      Form.txtValue4.Text, Form.txtValue5.Text, Form.txtValue6.Text, Form.txtValue7.Text})
        Assert.Equal({"Good", "Good", "Good", "Good", "Good", "Good", "Uncertain", "Bad"},
                     {Form.txtQuality0.Text, Form.txtQuality1.Text, Form.txtQuality2.Text, Form.txtQuality3.Text,
                      Form.txtQuality4.Text, Form.txtQuality5.Text, Form.txtQuality6.Text, Form.txtQuality7.Text})
        Assert.False(Form.butAddItems.Enabled Or Form.txtTagName0.Enabled Or Form.butRemoveGroup.Enabled)
        Assert.True(Form.butRemoveItems.Enabled And Form.butWrite0.Enabled)
    End Sub

    <Fact>
    Public Sub AnUnknownTagFailsItsRowAndAllUnknownIsRefused()
        Connect()
        Form.butAddGroup.PerformClick()
        Form.txtTagName2.Text = "PLC1.NoSuchTag"
        Form.butAddItems.PerformClick()
        Assert.Equal("OPC Add Item Fail", Form.txtValue2.Text)
        Assert.False(Form.butWrite2.Enabled Or Form.butSyncRead2.Enabled Or Form.chkActiveState2.Enabled)
        Assert.True(Form.butWrite3.Enabled)
        Form.butRemoveItems.PerformClick()

        For Row As Integer = 0 To 7
            Form.Controls("txtTagName" & Row).Text = "PLC9.HR" & Row
        Next
        ' When none of the eight names is known, the form refuses with a box and leaves the tag
        ' names editable so they can be fixed.
        Assert.Equal({"添加标签"}, Boxes(Sub() Form.butAddItems.PerformClick()))
        Assert.True(Form.butAddItems.Enabled And Form.txtTagName0.Enabled)
    End Sub

    <Fact>
    Public Sub RemovedTagsLockTheirRowsAndCanBeAddedAgain()
        AddGroupAndTags()
        Form.butRemoveItems.PerformClick()
        Assert.False(Form.butWrite0.Enabled Or Form.butSyncRead7.Enabled Or Form.butRemoveItems.Enabled)
        Assert.True(Form.txtTagName0.Enabled And Form.butAddItems.Enabled And Form.butRemoveGroup.Enabled)

        ' Clearing the box first shows that "100" comes from the new AddItems report rather than
        ' from text left over from the first add.
        Form.txtValue0.Text = ""
        Form.butAddItems.PerformClick()
        Assert.Equal("100", Form.txtValue0.Text)
        Assert.True(Form.butWrite0.Enabled)
    End Sub

    <Fact>
    Public Sub ReadShowsTheTagValueWithAnArrayJoined()
        AddGroupAndTags()
        Form.txtValue5.Text = ""
        Form.txtValue0.Text = ""
        Form.butSyncRead5.PerformClick()
        Form.butSyncRead0.PerformClick()
        Assert.Equal("1, 2, 3", Form.txtValue5.Text)
        Assert.Equal("100", Form.txtValue0.Text)
    End Sub

    <Fact>
    Public Sub AnInactiveTagHoldsBackWritesUntilItIsActiveAgain()
        AddGroupAndTags()
        ' While the item is inactive, Report leaves it out, so the write stores 55 but raises
        ' nothing. Checking it again puts the item in SetActive's Activated list, whose report
        ' brings 55 in.
        Form.chkActiveState1.Checked = False
        Write(1, "55")
        Assert.Equal("-20000", Form.txtValue1.Text)

        Form.chkActiveState1.Checked = True
        Assert.Equal("55", Form.txtValue1.Text)
        Write(1, "-20000")
    End Sub

    <Fact>
    Public Sub WrittenValuesShowAndBadTextIsRefused()
        AddGroupAndTags()
        Assert.Empty(Write(1, "1234"))
        Assert.Equal("1234", Form.txtValue1.Text)
        Assert.Empty(Write(5, "4,5,6"))
        Assert.Equal("4, 5, 6", Form.txtValue5.Text)

        ' A value that cannot become the tag's type ("12x" for row 1) and an array of the wrong
        ' length ("7,8" against three elements) each give their own box caption. The fresh read at
        ' 549 confirms that tag 5 kept 4, 5, 6.
        Assert.Equal({"数据写入"}, Write(1, "12x"))
        Assert.Equal({"数组装载"}, Write(5, "7,8"))
        Assert.Equal("4, 5, 6", Form.txtValue5.Text)
        Form.butSyncRead5.PerformClick()
        Assert.Equal("4, 5, 6", Form.txtValue5.Text)
        Write(1, "-20000")
        Write(5, "1,2,3")

        ' Added to a group that is off, tag 5 reports no array, so the server refuses a single value.
        Form.butRemoveItems.PerformClick()
        Form.butRemoveGroup.PerformClick()
        Form.chkGroupActive.Checked = False
        Form.butAddGroup.PerformClick()
        Form.butAddItems.PerformClick()
        Assert.Equal({"数据写入"}, Write(5, "9"))
    End Sub

End Class
