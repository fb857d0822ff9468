' Holds the main window's shared state: the settings INI path, tray icons, the tray context menu
' items, and collections of gauges and buttons. The window can be dragged by its body: MouseDown
' records the grab point, MouseMove repositions the form while the left button is held, and
' MouseUp ends the drag. Closing saves settings and releases the tray icon before the form is
' disposed.
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Diagnostics

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Defines"

    ''' <summary>
    ''' The settings file is resolved against the startup folder rather than the current directory,
    ''' so it is found however the program is launched.
    ''' </summary>
    Private objIniFile As New IniFile(Application.StartupPath & "\CCIVSettings.ini")
    Public msgcountdown As Integer = 0
    ''' <summary>
    ''' Two slots, indices 0 and 1; the closing handler disposes only index 1.
    ''' </summary>
    Private SystrayIcons(1) As NotifyIcon
    Public ProgramIsClosing As Object = False
    Public FirmwareUpdate As Object = False
    Private pointIndex As Integer = 0
    Public myShutDown As Boolean = False
    Public shutdowntime As Integer = 10

    Private myMenu As New ContextMenu()
    Private itemMode As New MenuItem(myMODE)
    Private itemPerformance As New MenuItem(myPERFORMANCE)
    Private itemSilent As New MenuItem(mySILENT)
    Private itemUser As New MenuItem(myUSER)
    Private itemSkin As New MenuItem(mySKIN)
    Private itemNight As New MenuItem(myNIGHT)
    Private itemOcean As New MenuItem(myOCEAN)
    ''' <summary>
    ''' A caption of "-" makes a WinForms menu item render as a separator.
    ''' </summary>
    Private itemLine As New MenuItem("-")
    Private itemSystemInfo As New MenuItem(mySYSINFO)
    Private itemAbout As New MenuItem(myABOUT)
    Private itemHelp As New MenuItem(myHELP)
    Private itemLine2 As New MenuItem("-")
    Private itemOpen As New MenuItem(myOPEN)
    Private itemRestore As New MenuItem(myRESTORE)
    Private itemUpdate As New MenuItem(myUPDATE)
    Private itemLine3 As New MenuItem("-")
    Private itemExit As New MenuItem(myEXIT)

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

    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The -4 and -30 are cancelled by the +4 and +30 in MouseMove, so the net offset is
            ' minus the click point: clicking at (50, 20) stores (-54, -50).
            mouseOffset = New Point(-e.X - 4, -e.Y - 30)
            isMouseDown = True
        End If
    End Sub

    Private Sub frmMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isMouseDown Then
            Dim mousePos As Point = Control.MousePosition
            ' Continuing the example, a cursor at (300, 200) is offset by (-50, -20), giving
            ' Location (250, 180): the cursor minus the click point.
            mousePos.Offset(mouseOffset.X + 4, mouseOffset.Y + 30)
            Me.Location = mousePos
        End If
    End Sub

    Private Sub frmMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Only a left-button release ends a drag, matching MouseDown, so releasing another button
        ' leaves the drag active.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub

    ' The close button, Exit and a restart all close this form, so every setting outlives the run.
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        SaveMySettings()
        ' A tray icon still shown when the program ends hangs Mono's shutdown where a system tray
        ' is present, so it goes with the form.
        If SystrayIcons(1) IsNot Nothing Then SystrayIcons(1).Dispose()
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures the base form is still disposed even if disposing the designer
        ' components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
