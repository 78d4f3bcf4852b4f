Imports System.Runtime.Serialization.Formatters.Binary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim [checked] As String
    Public lastSearch As String
    ''' <summary>
    ''' One formatter instance is created with each form and kept for the form's lifetime.
    ''' </summary>
    Dim BinFormatter As New BinaryFormatter
    ''' <summary>
    ''' Starts at 0, the first position in a zero-based list.
    ''' </summary>
    Public currentIndex As Integer = 0
    ''' <summary>
    ''' Created empty with the form, so it is not Nothing before first use.
    ''' </summary>
    Public matchingList As New List(Of ListViewItem)
    Dim TempUserCount As String

    Dim AUPanelStatus As String

    ''' <summary>
    ''' InitializeComponent builds the designer controls, so code that touches them must run after
    ''' this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block lets the base class cleanup run even if disposing the components
        ' throws.
        Try
            ' The components check skips disposal when no container exists, and disposing is False
            ' on the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these menu items through Handles clauses.
    ''' </summary>
    Friend WithEvents AboutSyriRenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MelrimexDeviantARTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TalvovanTwitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator

End Class
