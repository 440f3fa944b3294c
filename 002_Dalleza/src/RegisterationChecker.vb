Imports DevComponents.DotNetBar
Imports System.IO
Imports Dalleza.cyroVel.CodeProject.VistaSecurity.ElevateWithButton
Imports System.Security.Principal
Imports System.Management
Imports System.ComponentModel


''' <summary>
''' Runs the startup gate when the form loads. It confirms the process is elevated and is the only
''' copy, stops if the hosts file is read-only, and makes sure the key file exists. Control then
''' passes through two 150 ms timers: KeyCheck decides from the LogFormat64 setting whether a key
''' must be read, and KeyValidate compares that key with a fixed list. Every timer path that
''' completes ends by showing Updater and closing this form, with LogFormat64 recording whether the
''' key matched. TxtKey sits outside the 240x110 client area and carries the key from the first
''' timer to the second.
''' </summary>
Public Class RegisterationChecker

    ''' <summary>
    ''' Checks the current Windows identity for the built-in Administrators role; Load requires this
    ''' and VistaSecurity.IsAdmin to both be true before any file work.
    ''' </summary>
    Function HasPermission() As Boolean
        Dim principal As New WindowsPrincipal(WindowsIdentity.GetCurrent())
        Return principal.IsInRole(WindowsBuiltInRole.Administrator)
    End Function

    ''' <summary>
    ''' Application.Exit and Application.Restart return to the caller, so the steps after them in
    ''' this method still run in the same call.
    ''' </summary>
    Private Sub RegisterationChecker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '##############################################################
        '######################### Check for Admin Rights #############
        If VistaSecurity.IsAdmin Then
            ' Takes the running module's file name without its extension, because
            ' GetProcessesByName matches on that bare name. The count includes this process, so
            ' more than one means another copy is running.
            Dim strAssemblyPath As String = Process.GetCurrentProcess.MainModule.ModuleName
            Dim strEXEPath As String = System.IO.Path.GetFileNameWithoutExtension(strAssemblyPath)
            If Process.GetProcessesByName(strEXEPath).Length > 1 Then
                Try
                    ' Hands control to a separate restart program and then asks this application
                    ' to exit; if starting that program throws, only the error message is shown
                    ' and loading continues.
                    Process.Start("C:\Program Files\Dalleza\Restart Process.exe")
                    Application.Exit()
                Catch ex As Exception
                    MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        Else
            ' In this branch IsAdmin is false, so the check below also fails and none of the file
            ' steps run.
            Application.Restart()
        End If
        '##############################################################
        If HasPermission() And VistaSecurity.IsAdmin() Then
            Try
                ' Any exception, such as a missing hosts file, is swallowed and startup continues
                ' as if the file were writable.
                Dim fileInfo = My.Computer.FileSystem.GetFileInfo("C:\Windows\System32\drivers\etc\HOSTS")
                If fileInfo.IsReadOnly Then
                    MessageBoxEx.MessageBoxTextColor = System.Drawing.Color.White
                    MessageBoxEx.EnableGlass = False
                    MessageBoxEx.Show("C:\Windows\System32\drivers\etc\HOSTS Is Set To Read Only" & vbNewLine & "Please Untick ReadOnly", "Host File Denied", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Application.Exit()
                End If
            Catch ex As Exception

            End Try
            Try
                Dim Path1 As String = "C:\Program Files\Dalleza\Program ID.txt" 'where path is the path to the file
                Dim Path2 As String = "C:\Program Files\Dalleza\Version.txt" 'where path is the path to the file
                Dim Path3 As String = "C:\Program Files\Dalleza\URL.txt" 'where path is the path to the file

                ' The uninitialised variable holds the enum's default value, and that value is
                ' applied to all three files. If one call throws, the remaining calls in this Try
                ' are skipped and the error is ignored.
                Dim attributes As System.IO.FileAttributes
                System.IO.File.SetAttributes(Path1, attributes)
                System.IO.File.SetAttributes(Path2, attributes)
                System.IO.File.SetAttributes(Path3, attributes)
            Catch ex As Exception
            End Try

            Try
                ' An absent key file is created empty and the application restarts, so on the next
                ' run the existence check below finds it.
                If Not System.IO.File.Exists("C:\Program Files\Dalleza\Program ID.txt") Then
                    Dim file As System.IO.StreamWriter = New System.IO.StreamWriter("C:\Program Files\Dalleza\Program ID.txt")
                    file.Close()
                    Application.Restart()
                End If
            Catch ex As Exception

            End Try
            If System.IO.File.Exists("C:\Program Files\Dalleza\Program ID.txt") Then
                ' A true Registered setting sends control to PiracyAlert instead of the key
                ' timers; otherwise KeyCheck starts the validation path.
                If My.Settings.Registered = True Then
                    PiracyAlert.Show()
                    Me.Hide()
                Else
                    KeyCheck.Start()
                End If
            End If

        End If

    End Sub

    Private Sub RCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyCheck.Tick
        Try
            If System.IO.File.Exists("C:\Program Files\Dalleza\Program ID.txt") Then
                ' A LogFormat64 value that is not true skips key reading entirely and goes
                ' straight to the updater.
                If Not My.Settings.LogFormat64 = True Then
                    Me.Hide()
                    Updater.Show()
                    Me.Close()
                ElseIf My.Settings.LogFormat64 = True Then
                    ' Only the first line of the file is used as the key. With an empty file,
                    ' ReadLine gives no line and the box holds no text, so KeyValidate will find
                    ' no match.
                    Dim file As System.IO.StreamReader = New System.IO.StreamReader("C:\Program Files\Dalleza\Program ID.txt")
                    TxtKey.Text = file.ReadLine()
                    file.Close()
                    KeyValidate.Start()
                End If
            End If

        Catch ex As Exception
        End Try
        ' Repeats the Load rule outside the Try, so a key file removed while the timer is running
        ' is recreated and the application restarts.
        If Not System.IO.File.Exists("C:\Program Files\Dalleza\Program ID.txt") Then
            Dim file As System.IO.StreamWriter = New System.IO.StreamWriter("C:\Program Files\Dalleza\Program ID.txt")
            file.Close()
            Application.Restart()
        End If
    End Sub

    Private Sub KeyValidate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyValidate.Tick
        ' Each comparison is an exact, case-sensitive match against the whole box text, so
        ' surrounding spaces or a different letter case make a key fail. Or is not short-circuit,
        ' so every comparison is evaluated.
        If TxtKey.Text = "0795-2098-3014-4639-9425-6574" Or TxtKey.Text = "0567-4891-8769-9342-9874-8796" Or TxtKey.Text = "0987-7658-6476-7685-3618-8695" Or TxtKey.Text = "0189-1283-7019-3554-9876-2101" Or TxtKey.Text = "0991-1894-2163-8531-9874-8755" Or TxtKey.Text = "1243-1896-6431-1098-4365-7686" Or TxtKey.Text = "1076-9862-1354-5678-1876-4364" Or TxtKey.Text = "1930-7485-1976-8695-1958-6572" Or TxtKey.Text = "9195-1145-1536-5541-1543-5643" Or TxtKey.Text = "0103-2753-1986-9757-3143-9860" Or TxtKey.Text = "9420-9140-9503-0012-2960-8493" Or TxtKey.Text = "9919-1785-9403-8392-2843-7584" Or TxtKey.Text = "1112-1945-0103-1940-0493-1950" Or TxtKey.Text = "5675-7645-7876-8987-4354-1043" Or TxtKey.Text = "2950-1950-1950-4312-2431-5432" Or TxtKey.Text = "1794-1950-8769-1950-9403-4532" Or TxtKey.Text = "2959-1940-3920-1849-1930-1940" Or TxtKey.Text = "7839-4111-1439-9103-4930-1940" Or TxtKey.Text = "1950-1954-1544-4143-8391-8495" Or TxtKey.Text = "1894-9204-7389-9201-7493-4892" Or TxtKey.Text = "1040-1004-1294-4839-5803-1950" Or TxtKey.Text = "1239-8290-3829-4893-3489-1940" Or TxtKey.Text = "1140-1532-1134-4133-1531-1904" Or TxtKey.Text = "1940-5884-8493-4783-1493-8594" Or TxtKey.Text = "9401-9010-4654-6097-3234-1343" Or TxtKey.Text = "3443-1354-1743-4543-2454-4564" Or TxtKey.Text = "5463-5435-9706-1950-1859-1940" Or TxtKey.Text = "3937-1532-4641-4233-6490-2943" Or TxtKey.Text = "4359-1114-6532-6643-5644-1845" Or TxtKey.Text = "9909-4554-6431-1433-1493-4534" Or TxtKey.Text = "4546-5544-5994-6443-5454-3943" Or TxtKey.Text = "9671-1110-9044-5747-0011-7458" Or TxtKey.Text = "5305-7138-2222-6328-7616-3416" Or TxtKey.Text = "5624-7314-8425-6256-0883-8476" Or TxtKey.Text = "0652-3381-1300-8818-0732-0614" Or TxtKey.Text = "1453-4760-8440-6805-4133-2571" Or TxtKey.Text = "7030-1562-5008-7553-5003-4111" Or TxtKey.Text = "7768-2625-5444-3573-7146-7077" Or TxtKey.Text = "4862-4456-7123-7607-7432-1188" Or TxtKey.Text = "1643-5436-8832-8811-7752-3450" Or TxtKey.Text = "1572-5463-0616-8203-7437-2687" Or TxtKey.Text = "2242-4655-1310-6004-2021-7314" Or TxtKey.Text = "3752-3608-0842-2744-5636-0657" Or TxtKey.Text = "2003-7647-5531-0500-8028-8483" Or TxtKey.Text = "6378-3586-0645-7126-6583-5532" Or TxtKey.Text = "8842-7185-7752-0736-7228-1442" Or TxtKey.Text = "3886-3840-8484-0677-6870-5867" Or TxtKey.Text = "2152-2314-3178-2117-2424-7750" Or TxtKey.Text = "4421-5463-2032-3165-3408-7854" Or TxtKey.Text = "6061-6104-4477-1878-4351-6730" Or TxtKey.Text = "6513-6624-7635-6561-0868-3833" Or TxtKey.Text = "5144-2468-5630-8567-2283-4217" Or TxtKey.Text = "6406-1467-2764-1623-8400-1513" Or TxtKey.Text = "2861-8073-0577-4871-0571-8154" Or TxtKey.Text = "8440-2161-3541-6471-8345-8488" Or TxtKey.Text = "6785-6841-2213-4707-8637-4534" Or TxtKey.Text = "05465465465465654654654656545" Or TxtKey.Text = "6525-5054-5423-1033-0384-3361" Or TxtKey.Text = "0728-3284-1506-4552-2826-4072" Or TxtKey.Text = "3775-5756-5382-0828-0727-4703" Or TxtKey.Text = "7717-6278-0045-4283-0210-6213" Or TxtKey.Text = "6366-6874-6376-5682-5820-3646" Or TxtKey.Text = "7861-6054-6713-5110-1070-4262" Or TxtKey.Text = "2737-0188-8877-1566-7287-5464" Then
            My.Settings.LogFormat64 = True
            Updater.Show()
            Me.Close()
        Else
            ' A non-matching key leaves behind an emptied key file and LogFormat64 set to False,
            ' so the next run's KeyCheck goes straight to Updater. If the file is missing, nothing
            ' here runs and the form stays open.
            Dim Filepath As String = "C:\Program Files\Dalleza\Program ID.txt"
            If System.IO.File.Exists(Filepath) Then
                System.IO.File.Delete(Filepath)
                Dim file As System.IO.StreamWriter = New System.IO.StreamWriter("C:\Program Files\Dalleza\Program ID.txt")
                file.Close()
                My.Settings.LogFormat64 = False
                Updater.Show()
                Me.Close()
            End If
        End If
    End Sub
End Class
