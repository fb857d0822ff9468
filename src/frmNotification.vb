''' <summary>
''' Shows a brief notification in the bottom-right corner of the screen's working area: it fades in,
''' stays up, then fades out and closes. One timer drives every stage, and the three flags mark the
''' stages loading, visible and closing, with each tick acting on the first flag that is set. The
''' timer interval switches between the fixed fade step and the public display time.
''' </summary>
Public Class frmNotification

    Private IsLoading As Boolean = True
    Private IsVisible As Boolean = False
    Private IsClosing As Boolean = False

    Private Const myNOTIFYFADE As Integer = 100
    ''' <summary>
    ''' Display time in milliseconds, used as the timer interval while visible; a Windows Forms
    ''' timer rejects values below 1, so this must be positive before the fade-in ends.
    ''' </summary>
    Public myNOTIFYSHOW As Integer

    Private Sub frmNotification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Left = SystemInformation.WorkingArea.Right - Me.Size.Width
        Me.Top = SystemInformation.WorkingArea.Bottom - Me.Size.Height

        Me.closeNotifyButton.BackgroundImage = frmMain.myGraphics.Buttons.Notify
        Me.lblNotifyMessage.ForeColor = Color.White
        Me.myTimer.Enabled = True
        Me.myTimer.Interval = myNOTIFYFADE


    End Sub

    Private Sub myTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myTimer.Tick
        If Me.IsLoading Then
            FadeIn()
        ElseIf Me.IsVisible Then
            ' The visible stage lasts one tick of the display interval, then fading out begins at
            ' the fade-step rate.
            Me.IsVisible = False
            Me.IsClosing = True

            Me.myTimer.Interval = myNOTIFYFADE
        ElseIf Me.IsClosing Then
            FadeDown()
        End If
    End Sub

    Private Sub FadeIn()
        ' Opacity rises 0.05 per tick, so from 0 it takes 20 ticks of 100 ms, about two seconds,
        ' to reach the 0.99 threshold.
        If Me.Opacity < 0.99 Then
            Me.Opacity = Me.Opacity + 0.05
            Me.Update()
        Else
            Me.IsLoading = False
            Me.IsVisible = True
            Me.myTimer.Interval = myNOTIFYSHOW
        End If
    End Sub

    Private Sub FadeDown()
        If Me.Opacity > 0.01 Then
            Me.Opacity = Me.Opacity - 0.05
            Me.Update()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub closeNotifyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeNotifyButton.MouseClick
        myTimer.Interval = myNOTIFYFADE
        myTimer.Enabled = True
        Me.Close()
    End Sub
    Private Sub closeNotifyButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeNotifyButton.MouseEnter
        sender.image = My.Resources.Close_Notify_Hover
    End Sub

    Private Sub closeNotifyButton_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeNotifyButton.MouseDown
        sender.image = My.Resources.Close_Notify_Click
    End Sub

    Private Sub closeNotifyButton_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeNotifyButton.MouseUp
        sender.image = My.Resources.Close_Notify_Hover
    End Sub

    Private Sub closeNotifyButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeNotifyButton.MouseLeave
        ' With the image cleared, the background image set in Load shows again.
        sender.image = Nothing
    End Sub

End Class
