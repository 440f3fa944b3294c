Imports DevComponents.DotNetBar

''' <summary>
''' Settings dialog that applies each change the moment a control changes, with no OK or Cancel
''' step. Auto sign-in is kept in My.Settings, priority goes to the running process, and the
''' maximize option goes to the frmbrowser form. The buttons restart the client or reuse the forum
''' form as an error reporter.
''' </summary>
Public Class Options
    Private Sub Options_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The designer starts this box checked, so only a False setting changes it here; that
        ' change raises CheckedChanged, which writes the same False back and saves again.
        If My.Settings.AutoLogin = True Then CheckBoxX1.Checked = True
        If My.Settings.AutoLogin = False Then CheckBoxX1.Checked = False
    End Sub

    ''' <summary>
    ''' Save writes the toggle to the user settings store straight away and Reload re-reads it, so
    ''' My.Settings holds the stored value.
    ''' </summary>
    Private Sub CheckBoxX1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxX1.CheckedChanged
        If CheckBoxX1.Checked = True Then
            My.Settings.AutoLogin = True
            My.Settings.Save()
            My.Settings.Reload()
        Else
            My.Settings.AutoLogin = False
            My.Settings.Save()
            My.Settings.Reload()
        End If
    End Sub

    ''' <summary>
    ''' Matches on the shown text, so each label must stay exactly as in the designer's item list;
    ''' Auto Detect is treated as Normal.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        If ComboBox1.Text = "Low" Then
            System.Diagnostics.Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.Idle
        End If

        If ComboBox1.Text = "Below Normal" Then
            System.Diagnostics.Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.BelowNormal
        End If

        If ComboBox1.Text = "Normal" Then
            System.Diagnostics.Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.Normal
        End If

        If ComboBox1.Text = "Above Normal" Then
            System.Diagnostics.Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.AboveNormal
        End If


        If ComboBox1.Text = "High" Then
            System.Diagnostics.Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.High
        End If

        If ComboBox1.Text = "Realtime" Then
            System.Diagnostics.Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.RealTime
        End If

        If ComboBox1.Text = "Auto Detect" Then
            System.Diagnostics.Process.GetCurrentProcess.PriorityClass = ProcessPriorityClass.Normal
        End If

    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ' Application.Exit runs only if the restarter process started; if Start throws, the
        ' message box shows and the client keeps running.
        Try
            System.Diagnostics.Process.Start("C:\Program Files\Dalleza\Restart Process.exe")

            Application.Exit()
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Changes only frmbrowser's maximize button and is not written to My.Settings.
    ''' </summary>
    Private Sub CheckBoxX4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxX4.CheckedChanged
        If CheckBoxX4.Checked = True Then
            frmbrowser.MaximizeBox = True
        Else
            frmbrowser.MaximizeBox = False
        End If
    End Sub

    ''' <summary>
    ''' The title is set before Show so the window opens with it already.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        forum.TitleText = "Error Reporter"
        forum.Show()
        forum.WebBrowser1.Navigate("http://dalleza.example/#/error-report/4550935315")
    End Sub

    Private Sub ButtonX3_Click(sender As Object, e As EventArgs)

    End Sub

End Class
