' Stand-in for the OPC DA automation library (OPCAutomation) and the OPC servers that it reaches.
' There is no COM here: the servers of this machine and their tags are read from OPCServers.txt
' beside this library, and tag values live in this process. It holds only the members that Form1
' calls. Arrays that a caller fills or reads run from index 1 to NumItems; index 0 is unused.
Namespace OPCAutomation

    Public Enum OPCDataSource
        OPCDevice = 2
    End Enum

    Public Enum OPCQuality
        OPCQualityMask = 192
        OPCQualityGood = 192
        OPCQualityUncertain = 64
        OPCQualityBad = 0
    End Enum

    ' One tag of a server: its canonical data type (plus 8192 for an array), quality and value.
    Friend Class OPCTag
        Public DataType As Short
        Public Quality As Integer
        Public Value As Object

        ' A copy of the value, so that what a client holds does not change the tag.
        Public Function Read() As Object
            If TypeOf Value Is Array Then Return CType(Value, Array).Clone()
            Return Value
        End Function

        ' NewValue converted to the tag's type; throws where it cannot be.
        Public Function Convert(ByVal NewValue As Object) As Object
            Dim ElementType As Type
            Select Case DataType And Not 8192S
                Case 17 : ElementType = GetType(Byte)
                Case 16 : ElementType = GetType(SByte)
                Case 18 : ElementType = GetType(UInt16)
                Case 2 : ElementType = GetType(Int16)
                Case 19 : ElementType = GetType(UInt32)
                Case 3 : ElementType = GetType(Int32)
                Case 4 : ElementType = GetType(Single)
                Case 5 : ElementType = GetType(Double)
                Case 11 : ElementType = GetType(Boolean)
                Case 8 : ElementType = GetType(String)
                Case Else : Throw New InvalidCastException("Unknown canonical data type " & DataType)
            End Select
            Dim Culture As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            If (DataType And 8192S) = 0 Then
                If TypeOf NewValue Is Array Then Throw New InvalidCastException("The tag holds no array.")
                Return System.Convert.ChangeType(NewValue, ElementType, Culture)
            End If
            Dim Elements As Array = CType(NewValue, Array)
            Dim Result As Array = Array.CreateInstance(ElementType, Elements.Length)
            For i As Integer = 0 To Elements.Length - 1
                Result.SetValue(System.Convert.ChangeType(Elements.GetValue(i), ElementType, Culture), i)
            Next
            Return Result
        End Function
    End Class

    Public Class OPCServer
        Friend Const OPC_E_INVALIDHANDLE As Integer = &HC0040001
        Friend Const OPC_E_BADTYPE As Integer = &HC0040004
        Friend Const OPC_E_UNKNOWNITEMID As Integer = &HC0040007

        ' The servers of the file, each with its tags by name. Loaded once, so tag values live as
        ' long as the process and are shared by every connection to that server.
        Private Shared Servers As Dictionary(Of String, Dictionary(Of String, OPCTag))
        ' The groups of every connection, so that a write reaches each group that holds the tag.
        Friend Shared LiveGroups As New List(Of OPCGroup)
        Private Groups As OPCGroups

        Private Shared Function LoadServers() As Dictionary(Of String, Dictionary(Of String, OPCTag))
            If Servers Is Nothing Then
                Dim Loaded As New Dictionary(Of String, Dictionary(Of String, OPCTag))
                Dim Tags As Dictionary(Of String, OPCTag) = Nothing
                Dim Path As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "OPCServers.txt")
                For Each Line As String In IO.File.ReadAllLines(Path)
                    Line = Line.Trim()
                    If Line = "" OrElse Line.StartsWith("#") Then Continue For
                    If Line.StartsWith("[") AndAlso Line.EndsWith("]") Then
                        Tags = New Dictionary(Of String, OPCTag)
                        Loaded.Add(Line.Substring(1, Line.Length - 2), Tags)
                        Continue For
                    End If
                    Dim Fields() As String = Line.Split(";"c)
                    Dim Tag As New OPCTag
                    Tag.DataType = Short.Parse(Fields(1))
                    Tag.Quality = CInt([Enum].Parse(GetType(OPCQuality), "OPCQuality" & Fields(2)))
                    If (Tag.DataType And 8192S) = 0 Then
                        Tag.Value = Tag.Convert(Fields(3))
                    Else
                        Tag.Value = Tag.Convert(Fields(3).Split(","c))
                    End If
                    Tags.Add(Fields(0), Tag)
                Next
                Servers = Loaded
            End If
            Return Servers
        End Function

        Public Function GetOPCServers() As Object
            Return New List(Of String)(LoadServers().Keys).ToArray()
        End Function

        ' Only the servers of this machine are reached: the node is empty, localhost or its name.
        Public Sub Connect(ByVal ProgID As String, ByVal Node As String)
            ' The real library can reach a server on another node through DCOM; this stub throws
            ' for any node but this machine.
            If Node <> "" AndAlso String.Compare(Node, "localhost", True) <> 0 AndAlso
                    String.Compare(Node, Environment.MachineName, True) <> 0 Then
                Throw New InvalidOperationException("The node " & Node & " cannot be reached.")
            End If
            Dim Tags As Dictionary(Of String, OPCTag) = Nothing
            If Not LoadServers().TryGetValue(ProgID, Tags) Then
                Throw New ArgumentException("There is no OPC server " & ProgID & " on this machine.")
            End If
            Groups = New OPCGroups(Tags)
        End Sub

        Public Sub Disconnect()
            If Groups Is Nothing Then Exit Sub
            For Each Group As OPCGroup In Groups.Groups.Values
                LiveGroups.Remove(Group)
            Next
            Groups = Nothing
        End Sub

        Public ReadOnly Property OPCGroups() As OPCGroups
            Get
                Return Groups
            End Get
        End Property
    End Class

    Public Class OPCGroups
        Public DefaultGroupIsActive As Boolean = True
        Public DefaultGroupDeadband As Single
        Friend ReadOnly Groups As New Dictionary(Of String, OPCGroup)
        Private ReadOnly Tags As Dictionary(Of String, OPCTag)

        Friend Sub New(ByVal ServerTags As Dictionary(Of String, OPCTag))
            Tags = ServerTags
        End Sub

        Public Function Add(ByVal Name As String) As OPCGroup
            If Groups.ContainsKey(Name) Then Throw New ArgumentException("The group name " & Name & " is in use.")
            Dim Group As New OPCGroup(Tags)
            Group.IsActive = DefaultGroupIsActive
            Group.DeadBand = DefaultGroupDeadband
            Groups.Add(Name, Group)
            OPCServer.LiveGroups.Add(Group)
            Return Group
        End Function

        Public Sub Remove(ByVal Name As String)
            If Not Groups.ContainsKey(Name) Then Throw New ArgumentException("There is no group " & Name & ".")
            OPCServer.LiveGroups.Remove(Groups(Name))
            Groups.Remove(Name)
        End Sub
    End Class

    Public Class OPCGroup
        Public Event DataChange(ByVal TransactionID As Integer, ByVal NumItems As Integer, ByRef ClientHandles As Array, ByRef ItemValues As Array, ByRef Qualities As Array, ByRef TimeStamps As Array)

        ''' <summary>
        ''' UpdateRate and DeadBand are stored but never read in this stub, which raises DataChange
        ''' at once from inside SyncWrite, AddItems, SetActive and the IsActive setter. A real OPC
        ''' server raises it on its own schedule, at the group's update rate, and holds back analog
        ''' changes smaller than the deadband.
        ''' </summary>
        Public UpdateRate As Integer
        Public DeadBand As Single
        Public IsSubscribed As Boolean
        Public ReadOnly OPCItems As OPCItems
        Private Active As Boolean

        Friend Sub New(ByVal Tags As Dictionary(Of String, OPCTag))
            OPCItems = New OPCItems(Me, Tags)
        End Sub

        ' Made active again, the group reports the values of its active items.
        Public Property IsActive() As Boolean
            Get
                Return Active
            End Get
            Set(ByVal Value As Boolean)
                Dim WasActive As Boolean = Active
                Active = Value
                If Value AndAlso Not WasActive Then Report(OPCItems.Items.Values)
            End Set
        End Property

        ' Raises DataChange for those of the items that are active, if the group is active and subscribed.
        Friend Sub Report(ByVal Items As IEnumerable(Of OPCItem))
            Dim Changed As New List(Of OPCItem)
            For Each Item As OPCItem In Items
                If Item.IsActive Then Changed.Add(Item)
            Next
            If Not (Active AndAlso IsSubscribed) OrElse Changed.Count = 0 Then Exit Sub
            Dim ClientHandles(Changed.Count) As Integer
            Dim Values(Changed.Count) As Object
            Dim Qualities(Changed.Count) As Integer
            Dim TimeStamps(Changed.Count) As Date
            For i As Integer = 1 To Changed.Count
                ClientHandles(i) = Changed(i - 1).ClientHandle
                Values(i) = Changed(i - 1).Tag.Read()
                Qualities(i) = Changed(i - 1).Tag.Quality
                TimeStamps(i) = Date.Now
            Next
            RaiseEvent DataChange(0, Changed.Count, ClientHandles, Values, Qualities, TimeStamps)
        End Sub

        ''' <summary>
        ''' Source is ignored here, so a cache read and a device read both return the tag's current
        ''' value. The real library reads the device only for OPCDevice and otherwise answers from
        ''' the server's cache.
        ''' </summary>
        Public Sub SyncRead(ByVal Source As OPCDataSource, ByVal NumItems As Integer, ByRef ServerHandles As Array, ByRef Values As Array, ByRef Errors As Array)
            Dim Read(NumItems) As Object
            Dim Codes(NumItems) As Integer
            For i As Integer = 1 To NumItems
                Dim Item As OPCItem = OPCItems.Find(ServerHandles.GetValue(i))
                If Item Is Nothing Then
                    Codes(i) = OPCServer.OPC_E_INVALIDHANDLE
                Else
                    Read(i) = Item.Tag.Read()
                End If
            Next
            Values = Read
            Errors = Codes
        End Sub

        ' A value that does not convert to the tag's type leaves the tag as it was.
        Public Sub SyncWrite(ByVal NumItems As Integer, ByRef ServerHandles As Array, ByRef Values As Array, ByRef Errors As Array)
            Dim Codes(NumItems) As Integer
            For i As Integer = 1 To NumItems
                Dim Item As OPCItem = OPCItems.Find(ServerHandles.GetValue(i))
                If Item Is Nothing Then
                    Codes(i) = OPCServer.OPC_E_INVALIDHANDLE
                    Continue For
                End If
                Try
                    Item.Tag.Value = Item.Tag.Convert(Values.GetValue(i))
                Catch ex As Exception
                    Codes(i) = OPCServer.OPC_E_BADTYPE
                    Continue For
                End Try
                For Each Group As OPCGroup In OPCServer.LiveGroups.ToArray()
                    Group.Report(Group.OPCItems.Holding(Item.Tag))
                Next
            Next
            Errors = Codes
        End Sub
    End Class

    Public Class OPCItems
        Public DefaultIsActive As Boolean = True
        ' The items of the group by server handle.
        Friend ReadOnly Items As New Dictionary(Of Integer, OPCItem)
        Private ReadOnly Group As OPCGroup
        Private ReadOnly Tags As Dictionary(Of String, OPCTag)
        Private LastHandle As Integer

        Friend Sub New(ByVal Owner As OPCGroup, ByVal ServerTags As Dictionary(Of String, OPCTag))
            Group = Owner
            Tags = ServerTags
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Friend Function Find(ByVal ServerHandle As Object) As OPCItem
            Dim Item As OPCItem = Nothing
            Items.TryGetValue(CInt(ServerHandle), Item)
            Return Item
        End Function

        Friend Function Holding(ByVal Tag As OPCTag) As List(Of OPCItem)
            Dim Found As New List(Of OPCItem)
            For Each Item As OPCItem In Items.Values
                If Item.Tag Is Tag Then Found.Add(Item)
            Next
            Return Found
        End Function

        ' A name the server does not hold gives a non-zero error code and no item.
        Public Sub AddItems(ByVal NumItems As Integer, ByRef ItemIDs As Array, ByRef ClientHandles As Array, ByRef ServerHandles As Array, ByRef Errors As Array)
            Dim NewHandles(NumItems) As Integer
            Dim Codes(NumItems) As Integer
            Dim Added As New List(Of OPCItem)
            For i As Integer = 1 To NumItems
                Dim Tag As OPCTag = Nothing
                If Tags.TryGetValue(CStr(ItemIDs.GetValue(i)), Tag) Then
                    LastHandle += 1
                    Dim Item As New OPCItem(Tag, CInt(ClientHandles.GetValue(i)), DefaultIsActive)
                    Items.Add(LastHandle, Item)
                    NewHandles(i) = LastHandle
                    Added.Add(Item)
                Else
                    Codes(i) = OPCServer.OPC_E_UNKNOWNITEMID
                End If
            Next
            ServerHandles = NewHandles
            Errors = Codes
            Group.Report(Added)
        End Sub

        Public Sub Remove(ByVal NumItems As Integer, ByRef ServerHandles As Array, ByRef Errors As Array)
            Dim Codes(NumItems) As Integer
            For i As Integer = 1 To NumItems
                If Not Items.Remove(CInt(ServerHandles.GetValue(i))) Then Codes(i) = OPCServer.OPC_E_INVALIDHANDLE
            Next
            Errors = Codes
        End Sub

        ' Made active again, an item reports its value.
        Public Sub SetActive(ByVal NumItems As Integer, ByRef ServerHandles As Array, ByVal ActiveState As Boolean, ByRef Errors As Array)
            Dim Codes(NumItems) As Integer
            Dim Activated As New List(Of OPCItem)
            For i As Integer = 1 To NumItems
                Dim Item As OPCItem = Find(ServerHandles.GetValue(i))
                If Item Is Nothing Then
                    Codes(i) = OPCServer.OPC_E_INVALIDHANDLE
                    Continue For
                End If
                If ActiveState AndAlso Not Item.IsActive Then Activated.Add(Item)
                Item.IsActive = ActiveState
            Next
            Errors = Codes
            Group.Report(Activated)
        End Sub

        Public Function GetOPCItem(ByVal ServerHandle As Integer) As OPCItem
            Return Items(ServerHandle)
        End Function
    End Class

    Public Class OPCItem
        Friend ReadOnly Tag As OPCTag
        Friend ReadOnly ClientHandle As Integer
        Friend IsActive As Boolean

        Friend Sub New(ByVal ServerTag As OPCTag, ByVal Handle As Integer, ByVal ActiveState As Boolean)
            Tag = ServerTag
            ClientHandle = Handle
            IsActive = ActiveState
        End Sub

        Public ReadOnly Property CanonicalDataType() As Short
            Get
                Return Tag.DataType
            End Get
        End Property
    End Class

End Namespace
