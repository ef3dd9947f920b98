Imports OPCAutomation

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The control fields below are Nothing until InitializeComponent assigns them, so no code
    ''' touching them may run before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' components is only created when the designer adds components that need disposing, so
            ' it can be Nothing here.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same flag on, so the base class frees its window handle and its own
            ' resources in the same call.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

#Region "ProjectCode"

    'Defining the number of items that are going to be populated onto the screen....
    'for all of the 8 items we have one set of controls populated, e.g. 8 tag names 8 item values 8 item qualities etc.....
    Const NUMITEMS As Integer = 8
    'Initialise the OPC Server named "AnOPCServer"
    'Initialise the OPC Group name "ConnectedGroup"
    ''' <summary>
    ''' VB array bounds are upper limits, so each array sized with NUMITEMS holds indices 0 through
    ''' 8, which is nine slots for the eight rows of controls numbered 0 to 7.
    ''' </summary>
    Dim OPCItemIDs(NUMITEMS) As String 'The OPC server requires a Tag Name in the format of a String
    ''' <summary>
    ''' Same bounds as OPCItemIDs, so a row index can address both arrays with no offset.
    ''' </summary>
    Dim ClientHandles(NUMITEMS) As Integer
    ''' <summary>
    ''' Declared without a size, so it stays Nothing until a whole array is assigned to it, and any
    ''' read before that fails.
    ''' </summary>
    Dim ItemServerHandles As Array
    'Each item is first added to the Group's Items collection where it is assigned a Server Handle and Client Handle
    'The Client Handle is in our collection index, and the Server Handle is the returned value from the OPC server.
    Dim OPCItemName(NUMITEMS) As Object
    ''' <summary>
    ''' Typed as Object, so member calls on these entries are late-bound and resolved only at run
    ''' time, which needs Option Strict Off; a misspelled member fails only when that line runs.
    ''' </summary>
    Dim OPCItemValue(NUMITEMS) As Object
    Dim OPCItemValueToWrite(NUMITEMS) As Object
    Dim OPCItemWriteButton(NUMITEMS) As Object
    Dim OPCItemActiveState(NUMITEMS) As Object
    Dim OPCItemSyncReadButton(NUMITEMS) As Object
    Dim OPCItemQuality(NUMITEMS) As Object
    ''' <summary>
    ''' Integer, not Object like the arrays around it, so unset entries read as 0 rather than
    ''' Nothing.
    ''' </summary>
    Dim OPCItemIsArray(NUMITEMS) As Integer

#End Region
End Class
