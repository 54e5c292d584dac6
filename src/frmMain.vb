Imports Framework
Imports System.Text.RegularExpressions
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These path fields are Nothing when the form is constructed and hold nothing usable until
    ''' code assigns them.
    ''' </summary>
    Dim folder_resources As String
    Dim folder_config As String
    Dim appPath As String
    Dim join_exe As String
    Dim folder_lang As String
    Dim stub_old As String
    Dim stub_temp As String
    Dim stub_new As String
    Dim configFile As String
    Dim selected_icon As String
    ''' <summary>
    ''' ResHack and UPX start as empty strings, while the neighbouring path fields start as Nothing.
    ''' A check written for one starting state may not suit the other.
    ''' </summary>
    Dim ResHack As String = ""
    Dim UPX As String = ""
    Dim goRC As String
    Dim NirCmd As String
    Dim versionInfoTemplateFile As String
    Dim versionInfoRC As String
    Dim versionInfoRES As String
    Dim CTRL As Boolean
#Region "Variables"
    ''' <summary>
    ''' This starts False, so no drag is in progress when the form opens.
    ''' </summary>
    Dim m_Dragging As Boolean
#End Region
#Region "Regular expression variables"

    ''' <summary>
    ''' Each Regex is paired with the MatchCollection declared below it, which holds the results of
    ''' running that expression. Both stay Nothing until assigned. Protected access lets derived
    ''' forms read them.
    ''' </summary>
    Protected exp_BytesWritten As Regex
    Protected matches_BytesWritten As MatchCollection

    Protected exp_BytesTotal As Regex
    Protected matches_BytesTotal As MatchCollection
#End Region
#Region "frmMain"
    ''' <summary>
    ''' One Process object is created with the form and lives as long as the form does. Its
    ''' StartInfo and state persist between uses unless they are reset.
    ''' </summary>
    Private proc As New System.Diagnostics.Process()
    ''' <summary>
    ''' Both flags start False for every new form. Code reading them must set them itself before
    ''' relying on them.
    ''' </summary>
    Private Success As Boolean
    Private Aborted As Boolean

#End Region

    ''' <summary>
    ''' InitializeComponent must run before anything else in the constructor, because every control
    ''' field below is Nothing until it does. Any code that touches controls here belongs after this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form disposal always runs, even if disposing the
        ' component container throws. That way the window handle and child controls are still
        ' released.
        Try
            ' components stays Nothing when no designer component needed a container. When
            ' disposing is False (the finalizer path), managed objects must not be touched, so
            ' only the base call runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
