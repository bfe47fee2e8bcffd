' Declares a Windows Forms window's controls and private state, and releases its component
' container when the form is disposed. The controls are held in WithEvents fields, so handlers in
' other parts of the partial class can bind to them with Handles clauses. Disposal goes through
' the Dispose override, whose Finally block always reaches the base Form.
Imports System.Management
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Threading
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    '=================================================================

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_general As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_bios_mainboard As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_memory As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_processor As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_drives As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_os As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_iodevices As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_disks As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_power_status As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_user_info As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_system_folders As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    '=================================================================

    Private t As System.Windows.Forms.SystemInformation
    Private strComputer As String
    ''' <summary>
    ''' Typed as Object, so every member call made through this field is resolved late, at run time,
    ''' and compiles only with Option Strict Off.
    ''' </summary>
    Private objwmiservice As Object
    Private colitems As Object
    Private i As Integer
    Private j As Integer
    Private dtBootTime As Date
    Private sy As System.Random

    ''' <summary>
    ''' The Alias binds the ANSI entry point, so each String argument is marshaled as a narrow ANSI
    ''' string. Under Win32 rules, a return value above 32 means success and lower values are error
    ''' codes.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form disposal still runs even if disposing the
        ' component container throws.
        Try
            ' disposing is True only for an explicit Dispose call; during finalization other
            ' managed objects may already be gone, so the container is touched only in that case.
            If disposing Then
                ' components may never have been assigned, so it is checked for Nothing before
                ' use.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Runs last, so the form's own resources are released after the components it owns.
            MyBase.Dispose(disposing)
        End Try
    End Sub


#End Region
End Class
 
