' Declares the designer half of a form that holds parallel lookup tables for converting text
' between fonts, off-screen text boxes and the form's controls. VB array bounds are inclusive, so
' ms, mt and md each hold 271 slots (0 to 270), ps and pt hold 406, and ss and st hold 91. The
' constructor builds the controls, and Dispose releases the component container before the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConvertion
    Inherits System.Windows.Forms.Form

    'Font tables: a slot holds the same letter in every font
    Dim ms(270) As String, mt(270) As String, md(270) As String
    'ms - Source, mt - Target, md - Mid, a code point between the two passes

    'Pre-pass of a legacy source font
    Dim ps(405) As String, pt(405) As String
    'ps - Source, pt - Target

    'Short-i (sihari) order
    Dim ss(90) As String, st(90) As String

    Dim tStart As String, tEnd As String
    Dim iStart As Integer, iEnd As Integer
    ''' <summary>
    ''' Starts as False; the other scalar fields start at Nothing or zero.
    ''' </summary>
    Dim bStart As Boolean = False
    Dim iLimit1 As Integer, iLimit2 As Integer

    ''' <summary>
    ''' Field initializers create these four boxes before the constructor body runs, so they exist
    ''' even before InitializeComponent.
    ''' </summary>
    Dim rtfCopy As New RichTextBox
    Private WithEvents txtsrc As New TextBox
    Private WithEvents txtTarget As New TextBox
    Private rtfTarget As New RichTextBox

    ''' <summary>
    ''' InitializeComponent must run here, because the designer-declared controls below stay Nothing
    ''' until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if releasing components throws. When disposing
        ' is False, as when called from a finalizer, the managed components are skipped.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents L5 As System.Windows.Forms.LinkLabel
    Friend WithEvents L4 As System.Windows.Forms.LinkLabel
    Friend WithEvents L3 As System.Windows.Forms.LinkLabel
    Friend WithEvents L2 As System.Windows.Forms.LinkLabel
    Friend WithEvents L1 As System.Windows.Forms.LinkLabel
    Friend WithEvents txtUtilities As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chkRTF As System.Windows.Forms.CheckBox
    Friend WithEvents xMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SpellCheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThesaurusesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToPunjabiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PunjabiToEnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PunjabiDictionaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cToSZ As System.Windows.Forms.ComboBox
    Friend WithEvents cFromSZ As System.Windows.Forms.ComboBox
    Friend WithEvents gbHelp As System.Windows.Forms.GroupBox
    Friend WithEvents rtfHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
