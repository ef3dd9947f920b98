Option Strict On
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The digit on each control is its tag slot, 0 to 7, one per tag the group can hold. Each slot
    ''' has a read button, an active check box, a write button, a value-to-write box, a quality box,
    ''' a value box and a tag-name box. Keep these suffixes matched across columns so a slot's
    ''' controls stay paired.
    ''' </summary>
    Public WithEvents butSyncRead7 As System.Windows.Forms.Button
    ''' <summary>
    ''' Every field in this file is WithEvents, so any Form1 method that names one in a Handles
    ''' clause is attached when the field is assigned, and is moved to the new control if the field
    ''' is reassigned. Until it is assigned, a field is Nothing, and reading a member through it
    ''' throws NullReferenceException.
    ''' </summary>
    Public WithEvents butSyncRead6 As System.Windows.Forms.Button
    Public WithEvents butSyncRead5 As System.Windows.Forms.Button
    Public WithEvents butSyncRead4 As System.Windows.Forms.Button
    Public WithEvents butSyncRead3 As System.Windows.Forms.Button
    Public WithEvents butSyncRead2 As System.Windows.Forms.Button
    Public WithEvents butSyncRead1 As System.Windows.Forms.Button
    ''' <summary>
    ''' A slot's active state is the Checked Boolean of its box here. Setting Checked from code
    ''' raises CheckedChanged just as a click does, so any handler on these boxes runs in both
    ''' cases.
    ''' </summary>
    Public WithEvents chkActiveState7 As System.Windows.Forms.CheckBox
    Public WithEvents chkActiveState6 As System.Windows.Forms.CheckBox
    Public WithEvents chkActiveState5 As System.Windows.Forms.CheckBox
    Public WithEvents chkActiveState4 As System.Windows.Forms.CheckBox
    Public WithEvents chkActiveState3 As System.Windows.Forms.CheckBox
    Public WithEvents chkActiveState2 As System.Windows.Forms.CheckBox
    Public WithEvents chkActiveState1 As System.Windows.Forms.CheckBox
    Public WithEvents butWrite7 As System.Windows.Forms.Button
    Public WithEvents butWrite6 As System.Windows.Forms.Button
    Public WithEvents butWrite5 As System.Windows.Forms.Button
    Public WithEvents butWrite4 As System.Windows.Forms.Button
    Public WithEvents butWrite3 As System.Windows.Forms.Button
    Public WithEvents butWrite2 As System.Windows.Forms.Button
    Public WithEvents butWrite1 As System.Windows.Forms.Button
    ''' <summary>
    ''' The value-to-write boxes hold text only, so whatever consumes them receives a String that
    ''' may be empty or not match the tag's type.
    ''' </summary>
    Public WithEvents txtValueToWrite7 As System.Windows.Forms.TextBox
    Public WithEvents txtValueToWrite6 As System.Windows.Forms.TextBox
    Public WithEvents txtValueToWrite5 As System.Windows.Forms.TextBox
    Public WithEvents txtValueToWrite4 As System.Windows.Forms.TextBox
    Public WithEvents txtValueToWrite3 As System.Windows.Forms.TextBox
    Public WithEvents txtValueToWrite2 As System.Windows.Forms.TextBox
    Public WithEvents txtValueToWrite1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The quality and value boxes are ordinary TextBox controls. Code that updates them from a
    ''' thread other than the one that created the form must marshal through Invoke or BeginInvoke.
    ''' </summary>
    Public WithEvents txtQuality7 As System.Windows.Forms.TextBox
    Public WithEvents txtQuality6 As System.Windows.Forms.TextBox
    Public WithEvents txtQuality5 As System.Windows.Forms.TextBox
    Public WithEvents txtQuality4 As System.Windows.Forms.TextBox
    Public WithEvents txtQuality3 As System.Windows.Forms.TextBox
    Public WithEvents txtQuality2 As System.Windows.Forms.TextBox
    Public WithEvents txtQuality1 As System.Windows.Forms.TextBox
    Public WithEvents txtValue7 As System.Windows.Forms.TextBox
    Public WithEvents txtValue6 As System.Windows.Forms.TextBox
    Public WithEvents txtValue5 As System.Windows.Forms.TextBox
    Public WithEvents txtValue4 As System.Windows.Forms.TextBox
    Public WithEvents txtValue3 As System.Windows.Forms.TextBox
    Public WithEvents txtValue2 As System.Windows.Forms.TextBox
    Public WithEvents txtValue1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Field order carries no runtime meaning. Where this button sits among the slot columns does
    ''' not decide its position, its tab order or which slots it acts on.
    ''' </summary>
    Public WithEvents butAddItems As System.Windows.Forms.Button
    ''' <summary>
    ''' Unlike the other columns, the tag-name boxes run 7 down to 0 in one block. Slot 0 of the
    ''' other columns is declared just below.
    ''' </summary>
    Public WithEvents txtTagName7 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The same digit rule holds across columns, so txtTagName3 pairs with butSyncRead3,
    ''' chkActiveState3, butWrite3, txtValueToWrite3, txtQuality3 and txtValue3.
    ''' </summary>
    Public WithEvents txtTagName6 As System.Windows.Forms.TextBox
    Public WithEvents txtTagName5 As System.Windows.Forms.TextBox
    Public WithEvents txtTagName4 As System.Windows.Forms.TextBox
    Public WithEvents txtTagName3 As System.Windows.Forms.TextBox
    Public WithEvents txtTagName2 As System.Windows.Forms.TextBox
    Public WithEvents txtTagName1 As System.Windows.Forms.TextBox
    Public WithEvents txtTagName0 As System.Windows.Forms.TextBox
    Public WithEvents butRemoveItems As System.Windows.Forms.Button
    ''' <summary>
    ''' Slot 0 of the read, active, write, value-to-write, quality and value columns. It belongs
    ''' with slots 1 to 7 declared above.
    ''' </summary>
    Public WithEvents butSyncRead0 As System.Windows.Forms.Button
    ''' <summary>
    ''' Code that walks all eight slots must include these slot-0 fields as well, because they are
    ''' declared apart from slots 1 to 7 and are easy to leave out.
    ''' </summary>
    Public WithEvents chkActiveState0 As System.Windows.Forms.CheckBox
    Public WithEvents butWrite0 As System.Windows.Forms.Button
    Public WithEvents txtValueToWrite0 As System.Windows.Forms.TextBox
    Public WithEvents txtQuality0 As System.Windows.Forms.TextBox
    Public WithEvents txtValue0 As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The name box and the list box are independent controls. Picking an entry in the list changes
    ''' the text box only if a handler copies the selection across.
    ''' </summary>
    Public WithEvents txtServerName As System.Windows.Forms.TextBox
    Public WithEvents lstOPCServer As System.Windows.Forms.ListBox
    Public WithEvents butServerConnect As System.Windows.Forms.Button
    ''' <summary>
    ''' A GroupBox is a container. Controls added to its Controls collection are placed relative to
    ''' it, and are hidden or disabled whenever the GroupBox is.
    ''' </summary>
    Public WithEvents OPCGroupFrame As System.Windows.Forms.GroupBox
    Public WithEvents butRemoveGroup As System.Windows.Forms.Button
    Public WithEvents butAddGroup As System.Windows.Forms.Button
    Public WithEvents chkGroupActive As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The deadband and update rate arrive as Text strings. Any numeric use must parse them and
    ''' handle empty or non-numeric input.
    ''' </summary>
    Public WithEvents txtDeadBand As System.Windows.Forms.TextBox
    Public WithEvents txtUpdateRate As System.Windows.Forms.TextBox
    Public WithEvents txtGroupName As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents ExitExample As System.Windows.Forms.Button
    ''' <summary>
    ''' Like every field here, Frame1 being declared last says nothing about where it appears on the
    ''' form or which controls it contains.
    ''' </summary>
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
End Class
