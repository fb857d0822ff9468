#Region " Imports "

Imports System.IO
Imports System.Drawing
Imports System.Windows.Forms
#End Region

Public NotInheritable Class frmAbout

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here rather than with Handles. Only presses on the form's own surface
        ' start a drag, since presses on child labels go to those controls.
        AddHandler Me.MouseDown, AddressOf frmAbout_MouseDown
    End Sub

#Region " Methods - Form Control "

    Private mouseOffset As Point
    ''' <summary>
    ''' True from a left press until a left release, and MouseMove checks it before following the
    ''' cursor.
    ''' </summary>
    Private isMouseDown As Boolean = False

    Private Sub frmAbout_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A left press starts the drag. The offset takes back the cursor's place on the form and
        ' the fixed (4, 30) that MouseMove adds, so the form does not jump.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            mouseOffset = New Point(-e.X - 4, -e.Y - 30)
            isMouseDown = True
        End If
    End Sub

    Private Sub frmAbout_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        If isMouseDown Then
            Dim mousePos As Point = Control.MousePosition

            ' The added (4, 30) cancels the one stored in mouseOffset, leaving the cursor minus
            ' the press point. A press at (50, 10) stores (-54, -40), so with the cursor at screen
            ' (500, 300) the form moves to (450, 290).
            mousePos.Offset(mouseOffset.X + 4, mouseOffset.Y + 30)

            Me.Location = mousePos
        End If
    End Sub

    Private Sub frmAbout_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'initialize the form color scheme and graphics
        InitializeGraphics()
        InitializeLabels()
        Me.BackgroundImage = frmMain.myGraphics.FrameAbout
        'Set the title of the form.
        Dim ApplicationTitle As String
        ' An empty assembly title falls back to the assembly name without its extension.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)
        'Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
    End Sub

    Private Sub InitializeGraphics()
        Dim P As Point
        P = New Point
        'main form initialization
        With Me
            .BackgroundImageLayout = ImageLayout.Center
            .BackgroundImage = frmMain.myGraphics.FrameAbout
            .FormBorderStyle = Windows.Forms.FormBorderStyle.None
            ' Pixels of this colour in the background image become see-through, so the frame image
            ' decides the visible shape of the form.
            .TransparencyKey = Color.FromArgb(255, 170, 170)
            .Height = 160
            .Width = 300
        End With

        'upper right button (close button) initialization
        P.X = 225
        P.Y = 2
        With CapLeft
            .BackgroundImage = frmMain.myGraphics.Buttons.LeftCapTransparency
            .Height = 20
            .Location = P
            ' Each piece starts one pixel left of the previous piece's right edge, so the three
            ' overlap by a pixel. A CapLeft 8 wide at X 225 puts CloseButton at X 232.
            P.X = P.X + (.Width - 1)
        End With
        With CloseButton
            .BackgroundImage = frmMain.myGraphics.Buttons.Close
            .Height = 20
            .Location = P
            P.X = P.X + (.Width - 1)
        End With
        With CapRight
            .BackgroundImage = frmMain.myGraphics.Buttons.RightCapTransparency
            .Height = 20
            .Location = P
        End With
    End Sub

    Private Sub InitializeLabels()
        ' One font object is shared by all four labels. The transparent back colour lets the frame
        ' image show behind the text.
        Dim F As Font = New System.Drawing.Font("Verdana", 10, FontStyle.Regular)
        With Me.LabelCompanyName
            .Font = F
            .ForeColor = frmMain.myGraphics.ColorScheme.General.Text.Color
            .BackColor = Color.Transparent
        End With
        With Me.LabelCopyright
            .Font = F
            .ForeColor = frmMain.myGraphics.ColorScheme.General.Text.Color
            .BackColor = Color.Transparent
        End With
        With Me.LabelProductName
            .Font = F
            .ForeColor = frmMain.myGraphics.ColorScheme.General.Text.Color
            .BackColor = Color.Transparent
        End With
        With Me.LabelVersion
            .Font = F
            .ForeColor = frmMain.myGraphics.ColorScheme.General.Text.Color
            .BackColor = Color.Transparent
        End With
    End Sub

    Private Sub Buttons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.MouseClick
        ' This handler is wired only to CloseButton, so a click always closes the form.
        If sender.Equals(CloseButton) Then Me.Close()
    End Sub

    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.MouseEnter
        ' Entering shows the hover image, pressing shows the pressed image, and leaving clears the
        ' image so only the button's background remains.
        CloseButton.Image = IIf(sender.Equals(CloseButton), frmMain.myGraphics.Buttons.Hover, Nothing)
    End Sub
    Private Sub Buttons_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.MouseDown
        CloseButton.Image = IIf(sender.Equals(CloseButton), frmMain.myGraphics.Buttons.ClickClose, frmMain.myGraphics.Buttons.Hover)
    End Sub
    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.MouseLeave
        CloseButton.Image = Nothing
    End Sub
#End Region

End Class
