Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Diagnostics

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Defines"

    ''' <summary>
    ''' The path is built from the executable's folder once, when the form is constructed.
    ''' </summary>
    Private objIniFile As New IniFile(Application.StartupPath & "\CCIVSettings.ini")
    Public msgcountdown As Integer = 0
    ''' <summary>
    ''' In VB the bound 1 is the highest index, so this array holds two icons, at indices 0 and 1.
    ''' </summary>
    Private SystrayIcons(1) As NotifyIcon
    Public ProgramIsClosing As Object = False
    Public FirmwareUpdate As Object = False
    Private pointIndex As Integer = 0
    Public myShutDown As Boolean = False
    Public shutdowntime As Integer = 10

    Private myMenu As New ContextMenu()
    Private itemMode As New MenuItem("Mode selection...")
    Private itemPerformance As New MenuItem("Extreme")
    Private itemSilent As New MenuItem("Silent")
    Private itemUser As New MenuItem("Custom")
    Private itemSkin As New MenuItem("Skin selection...")
    Private itemNight As New MenuItem("Night")
    Private itemOcean As New MenuItem("Ocean")
    ''' <summary>
    ''' WinForms draws a MenuItem whose text is a single "-" as a separator line, not as a clickable
    ''' entry.
    ''' </summary>
    Private itemLine As New MenuItem("-")
    Private itemSystemInfo As New MenuItem("System Info...")
    Private itemAbout As New MenuItem("About...")
    Private itemHelp As New MenuItem("Help...")
    Private itemLine2 As New MenuItem("-")
    Private itemOpen As New MenuItem("Open Control Panel")
    Private itemRestore As New MenuItem("Restore factory default")
    Private itemUpdate As New MenuItem("Updates SW/FW...")
    Private itemLine3 As New MenuItem("-")
    Private itemExit As New MenuItem("Exit")

    Private random As New System.Random()
    Private SettingsChanged As Boolean = True
    Public TempGaugeCollection As New Collection()
    Public FanGaugeCollection As New Collection()
    Public MenuButtonCollection As New Collection()
    Public TempButtonCollection As New Collection()
    Public FanButtonCollection As New Collection()
    Private isMouseDown As Boolean = False
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is still disposed even if disposing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
