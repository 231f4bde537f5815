' Partial declaration of the main form that keeps its working state in fields and declares
' designer controls. String fields start with fixed defaults such as "none", "copy" and "mp4", and
' two Process objects are created with the form. The constructor runs InitializeComponent, and
' Dispose releases the components container before the base form.
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim shfilsel As String = ""
    ''' <summary>
    ''' Both public fields start as the text "none" rather than an empty string, and other classes
    ''' can read them.
    ''' </summary>
    Public ffmpegexis As String = "none"
    Public ffmplayexis As String = "none"
    Public vdotype As String = "mp4"

    Dim vdocodex As String = "copy"
    Dim vdosize As String = ""
    Dim soundout As String = "copy"
    Dim workmode As String = ""
    Dim outputfile As String = ""
    Dim outputsndfile As String = ""
    Dim cmdbat As String
    Dim cmdbat2 As String
    Dim vdorotate As String = ""

    ''' <summary>
    ''' These counters begin at zero for each new form.
    ''' </summary>
    Dim foldertosave As Integer = 0
    Dim ipaudiocnt As Integer = 0
    Dim ipsubtitlecnt As Integer = 0
    Public ipduration As String
    Dim totalsec As Integer
    Dim playtime As Integer

    Dim playsndorfil As Short = 1
    Dim secsplit As String = ""
    Dim seccut As String = ""
    Dim txt1pos As String = ""
    Dim txt2pos As String = ""
    Dim specvdoz As String = ""
    Public croptime As String
    ''' <summary>
    ''' Both Process instances are created once, at construction, so every method of the form shares
    ''' the same two objects.
    ''' </summary>
    Dim ffplay As New Process
    Dim ffmpg As New Process


    Public gifdialog_value As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' When disposing is False, the components container is left alone. It is also skipped
            ' when it was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents removesoundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ckbnormalize As System.Windows.Forms.CheckBox
    Friend WithEvents txtvolume As System.Windows.Forms.Label
    Friend WithEvents lstvolume As System.Windows.Forms.ComboBox
    Friend WithEvents Bitdepth_lable As System.Windows.Forms.Label
    Friend WithEvents Bitdepth As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Listselfilter As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Lab_split_vdo As System.Windows.Forms.Label
    Friend WithEvents แปลงวดโอเปนภาพGIFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
