''' <summary>
''' The module test window. frmMain keeps one instance for the whole run and lists each test step
''' in it; Retest asks frmMain to run the test again. Closing the window only hides it, so the
''' next test can show it again.
''' </summary>
Public Class frmTest

    Public Event Retest()

    ''' <summary>
    ''' The line under the list, e.g. the test's outcome.
    ''' </summary>
    Public Property Status() As String
        Get
            Return lblStatus.Text
        End Get
        Set(ByVal Value As String)
            lblStatus.Text = Value
            lblStatus.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' Adds a step and scrolls to it. The test runs on the UI thread, so the list is repainted
    ''' here for each step to show while the test goes on.
    ''' </summary>
    Public Sub AddAndScroll(ByVal Text As String)
        lstSteps.Items.Add(Text)
        lstSteps.TopIndex = lstSteps.Items.Count - 1
        lstSteps.Refresh()
    End Sub

    ''' <summary>
    ''' Separates a new test run from the one before with an empty line.
    ''' </summary>
    Public Sub LeaveGap()
        If lstSteps.Items.Count > 0 Then AddAndScroll("")
    End Sub

    Private Sub btnRetest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetest.Click
        RaiseEvent Retest()
    End Sub

    Private Sub frmTest_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The user closing the window hides it; closing the program still closes it.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

End Class
