' Holds the designer-managed half of the main form. The constructor calls InitializeComponent, and
' Dispose releases the designer's component container before handing off to the base form. The
' controls are fields declared WithEvents, so any method with a matching Handles clause binds to
' their events. Two string fields and the ShellExecute import are shared by the rest of the class.
Imports System.Environment
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it is assigned.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' disposing is False when the call comes from the finalizer, and managed objects must
            ' not be touched then. components can also be Nothing when no designer component
            ' needed a container.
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
    ''' Assigning a new instance to a WithEvents field detaches Handles-clause handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents PictureBox22 As PictureBox
    Friend WithEvents LinkLabel16 As LinkLabel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents LinkLabel11 As LinkLabel
    Friend WithEvents Panel12 As Panel
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents LinkLabel12 As LinkLabel
    Friend WithEvents Panel13 As Panel
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents LinkLabel13 As LinkLabel
    Friend WithEvents security_utilities As GroupBox
    Friend WithEvents Panel19 As Panel
    Friend WithEvents PictureBox25 As PictureBox
    Friend WithEvents LinkLabel19 As LinkLabel
    Friend WithEvents Panel20 As Panel
    Friend WithEvents PictureBox26 As PictureBox
    Friend WithEvents LinkLabel20 As LinkLabel
    Friend WithEvents Panel21 As Panel
    Friend WithEvents PictureBox27 As PictureBox
    Friend WithEvents LinkLabel21 As LinkLabel
    Friend WithEvents Panel22 As Panel
    Friend WithEvents PictureBox28 As PictureBox
    Friend WithEvents LinkLabel22 As LinkLabel
    Friend WithEvents Panel23 As Panel
    Friend WithEvents PictureBox29 As PictureBox
    Friend WithEvents LinkLabel23 As LinkLabel
    Friend WithEvents Panel24 As Panel
    Friend WithEvents PictureBox30 As PictureBox
    Friend WithEvents LinkLabel24 As LinkLabel
    Friend WithEvents Panel25 As Panel
    Friend WithEvents PictureBox31 As PictureBox
    Friend WithEvents LinkLabel25 As LinkLabel
    Friend WithEvents system_utilities As GroupBox
    Friend WithEvents Panel18 As Panel
    Friend WithEvents PictureBox24 As PictureBox
    Friend WithEvents LinkLabel18 As LinkLabel
    Friend WithEvents Panel26 As Panel
    Friend WithEvents PictureBox32 As PictureBox
    Friend WithEvents LinkLabel26 As LinkLabel
    Friend WithEvents Panel27 As Panel
    Friend WithEvents PictureBox33 As PictureBox
    Friend WithEvents LinkLabel27 As LinkLabel
    Friend WithEvents Panel28 As Panel
    Friend WithEvents PictureBox34 As PictureBox
    Friend WithEvents LinkLabel28 As LinkLabel
    Friend WithEvents Panel29 As Panel
    Friend WithEvents PictureBox35 As PictureBox
    Friend WithEvents LinkLabel29 As LinkLabel
    Friend WithEvents Panel30 As Panel
    Friend WithEvents PictureBox36 As PictureBox
    Friend WithEvents LinkLabel30 As LinkLabel
    Friend WithEvents Panel31 As Panel
    Friend WithEvents PictureBox37 As PictureBox
    Friend WithEvents LinkLabel31 As LinkLabel
    Friend WithEvents Panel32 As Panel
    Friend WithEvents PictureBox38 As PictureBox
    Friend WithEvents LinkLabel32 As LinkLabel
    Friend WithEvents ToolTip1 As ToolTip

    ''' <summary>
    ''' A class-level Dim is Private, so these strings are shared only within this class. They start
    ''' as Nothing until some method assigns them.
    ''' </summary>
    Dim path As String
    Dim path2 As String
    ''' <summary>
    ''' The Alias selects the ANSI entry point, so the strings are marshalled as ANSI. Under the
    ''' Win32 contract, a return value above 32 means success; 32 or less is an error code.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

End Class
