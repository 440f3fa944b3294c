Public Class Register
    Dim charactersAllowed As String = "0123456789-"
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtregkey.TextChanged
        Dim s As String = txtregkey.Text
        Dim selectionStart As Integer = txtregkey.SelectionStart
        Dim removedCharCount As Integer = 0
        Dim r As String

        For i As Integer = 0 To txtregkey.Text.Length - 1
            r = txtregkey.Text.Substring(i, 1)

            If Not charactersAllowed.Contains(r) Then
                s = s.Replace(r, String.Empty)

                removedCharCount = 1
            End If
        Next

        txtregkey.Text = s
        txtregkey.Select(selectionStart - removedCharCount, 0)
        If txtregkey.Text.Length = 29 Then
            ButtonX1.Enabled = True
        Else
            ButtonX1.Enabled = False
        End If
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WC As System.Net.WebClient = New System.Net.WebClient
        Try
            textboxIP.Text = WC.DownloadString("http://automation.whatismyip.com/n09230945.asp")
            TMconnectionCheck.Start()

        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show("A Valid IP Address Is Required To Activate!", "Ip Mismatch", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Dim HWIDT As String = String.Empty
        ' WMI (win32_processor) is not implemented under Mono: there the HWID stays blank and the form still opens.
        Try
            Dim mc As New System.Management.ManagementClass("win32_processor")
            Dim moc As System.Management.ManagementObjectCollection = mc.GetInstances()

            For Each mo As System.Management.ManagementObject In moc
                If HWIDT = "" Then
                    HWIDT = mo.Properties("processorID").Value.ToString()
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
        textboxHWID.Text = HWIDT
        txtregkey.Focus()
    End Sub


    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Process.Start("http://vendor.example/#/upgrade-to-full-version/4546488838")
    End Sub

    Private Sub Buttonx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.TopMost = False
        Select Case txtregkey.Text
            Case "0795-2098-3014-4639-9425-6574", "0567-4891-8769-9342-9874-8796", "0987-7658-6476-7685-3618-8695", "0189-1283-7019-3554-9876-2101",
                  "0991-1894-2163-8531-9874-8755", "1243-1896-6431-1098-4365-7686", "1076-9862-1354-5678-1876-4364", "1930-7485-1976-8695-1958-6572",
                  "9195-1145-1536-5541-1543-5643", "0103-2753-1986-9757-3143-9860", "9420-9140-9503-0012-2960-8493", "9919-1785-9403-8392-2843-7584",
                  "1112-1945-0103-1940-0493-1950", "5675-7645-7876-8987-4354-1043", "2950-1950-1950-4312-2431-5432", "1794-1950-8769-1950-9403-4532",
                  "2959-1940-3920-1849-1930-1940", "7839-4111-1439-9103-4930-1940", "1950-1954-1544-4143-8391-8495", "1894-9204-7389-9201-7493-4892",
                  "1040-1004-1294-4839-5803-1950", "1239-8290-3829-4893-3489-1940", "1140-1532-1134-4133-1531-1904", "1940-5884-8493-4783-1493-8594",
                  "9401-9010-4654-6097-3234-1343", "3443-1354-1743-4543-2454-4564", "5463-5435-9706-1950-1859-1940", "3937-1532-4641-4233-6490-2943",
                  "4359-1114-6532-6643-5644-1845", "9909-4554-6431-1433-1493-4534", "4546-5544-5994-6443-5454-3943", "9671-1110-9044-5747-0011-7458",
                  "5305-7138-2222-6328-7616-3416", "5624-7314-8425-6256-0883-8476", "0652-3381-1300-8818-0732-0614", "1453-4760-8440-6805-4133-2571",
                  "7030-1562-5008-7553-5003-4111", "7768-2625-5444-3573-7146-7077", "4862-4456-7123-7607-7432-1188", "1643-5436-8832-8811-7752-3450",
                  "1572-5463-0616-8203-7437-2687", "2242-4655-1310-6004-2021-7314", "3752-3608-0842-2744-5636-0657", "2003-7647-5531-0500-8028-8483",
                  "6378-3586-0645-7126-6583-5532", "8842-7185-7752-0736-7228-1442", "3886-3840-8484-0677-6870-5867", "2152-2314-3178-2117-2424-7750",
                  "4421-5463-2032-3165-3408-7854", "6061-6104-4477-1878-4351-6730", "6513-6624-7635-6561-0868-3833", "5144-2468-5630-8567-2283-4217",
                  "6406-1467-2764-1623-8400-1513", "2861-8073-0577-4871-0571-8154", "8440-2161-3541-6471-8345-8488", "6785-6841-2213-4707-8637-4534",
                  "05465465465465654654654656545", "6525-5054-5423-1033-0384-3361", "0728-3284-1506-4552-2826-4072", "3775-5756-5382-0828-0727-4703",
                  "7717-6278-0045-4283-0210-6213", "6366-6874-6376-5682-5820-3646", "7861-6054-6713-5110-1070-4262", "2737-0188-8877-1566-7287-5464"
                Me.UseWaitCursor = True
                Me.TopMost = True
                Me.CenterToScreen()
                My.Settings.LogFormat64 = "true"
                My.Settings.Save()
                My.Settings.Reload()
                TMKeySend.Start()
                TMKeySucess.Start()
                Me.Enabled = False
            Case Else
                My.Settings.LogFormat64 = False
                My.Settings.Save()
                My.Settings.Reload()
                Me.Enabled = False
                Me.UseWaitCursor = True
                TMKeyFail.Start()
                frmbrowser.Hide()
                frmbrowser.Hide()
                frmPackets.Hide()
        End Select
    End Sub

    Private Sub KeySend_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMKeySend.Tick
        Try
            Me.UseWaitCursor = True
            If WbKeySend.ReadyState = WebBrowserReadyState.Complete Then
                WbKeySend.Document.GetElementById("element_0").SetAttribute("value", txtregkey.Text)
                WbKeySend.Document.GetElementById("element_1").SetAttribute("value", IP.Text)
                WbKeySend.Document.GetElementById("element_2").SetAttribute("value", HWID.Text)

            End If
            IpHWID.Start()
            FinalSend.Start()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub WbKeySend_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WbKeySend.DocumentCompleted

    End Sub

    Private Sub TMconnectionCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMconnectionCheck.Tick
        If My.Computer.Network.IsAvailable Then
            TMconnectionCheck.Stop()
        Else
            TMconnectionCheck.Enabled = False
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.EnableGlass = False
            DevComponents.DotNetBar.MessageBoxEx.Show("Internet Connection Is Required To Activate!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
            Me.Enabled = True
            My.Settings.LogFormat64 = False
            My.Settings.Save()
            My.Settings.Reload()
            ButtonX1.Enabled = False
            Me.Close()
        End If
    End Sub

    Private Sub TMKeyFail_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMKeyFail.Tick
        If ProgressKeyFailed.Value >= ProgressKeyFailed.Maximum Then
            Me.TopMost = False
            TMKeyFail.Stop()
            DevComponents.DotNetBar.MessageBoxEx.Show("Registration Key Incorrect", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
            ProgressKeyFailed.Value = "0"
            txtregkey.Text = ""
            Me.UseWaitCursor = False
            Me.Enabled = True
        Else
            ProgressKeyFailed.Value += 10
        End If
    End Sub

    Private Sub TMKeySucess_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMKeySucess.Tick
        Me.UseWaitCursor = False
        If ProgressKeySuccess.Value >= ProgressKeySuccess.Maximum Then
            Me.Enabled = True
            txtregkey.ReadOnly = True
            TMKeySucess.Stop()
            Me.TopMost = False
            DevComponents.DotNetBar.MessageBoxEx.Show("Thank You! Dalleza Was Registered Successfully", "Registered!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.TopMost = True
            Me.Hide()
            Sucess.Show()
        Else
            ProgressKeySuccess.Value += 10
        End If
    End Sub

    Private Sub AutoFiller_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IpHWID.Tick
        HWID.Text = textboxHWID.Text
        IP.Text = textboxIP.Text
    End Sub

    Private Sub FinalSend_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinalSend.Tick
        If WbKeySend.ReadyState = WebBrowserReadyState.Complete Then
            If ProgressKeySuccess.Value = 500 Then
                Dim Collection As HtmlElementCollection = WbKeySend.Document.All
                For Each element As HtmlElement In Collection
                    If element.GetAttribute("Value") = "Login" Then
                        element.InvokeMember("Click")
                    End If
                Next

            End If
        End If
    End Sub
End Class
