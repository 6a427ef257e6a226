Imports Microsoft.Win32
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps the form above all non-topmost windows, so both buttons stay visible while other
        ' windows are open.
        Me.TopMost = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim list() As Process
        Dim runningProcess As Process
        ' GetProcesses returns a snapshot, so a process started after this call is not checked
        ' until the button is clicked again.
        list = Process.GetProcesses
        For Each runningProcess In list
            Try
                ' ProcessName omits the ".exe" extension, and the comparison is exact and
                ' case-sensitive, so only these four names match; each match kills its process and
                ' shows its own message box.
                If runningProcess.ProcessName = "Jalritra'sHydraVir" Then
                    runningProcess.Kill()
                    MessageBox.Show("Task killed, now click the Delete Registry Key button!")
                End If
                If runningProcess.ProcessName = "XieshisHydraVir" Then
                    runningProcess.Kill()
                    MessageBox.Show("Task killed, now click the Delete Registry Key button!")
                End If
                If runningProcess.ProcessName = "XieshisHydraVir(1)" Then
                    runningProcess.Kill()
                    MessageBox.Show("Task killed, now click the Delete Registry Key button!")
                End If
                If runningProcess.ProcessName = "Jalritra'sHydraVir(1)" Then
                    runningProcess.Kill()
                    MessageBox.Show("Task killed, now click the Delete Registry Key button!")
                End If
            Catch ex As InvalidOperationException
                ' The process exited after the list was taken, so there is nothing left to kill.
            End Try
        Next


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Regkey As RegistryKey
        Dim Regkey1 As RegistryKey
        Dim Regkey2 As RegistryKey
        ' OpenSubKey returns Nothing when the key is missing; the empty Catch swallows the
        ' NullReferenceException that DeleteValue then raises, and the ArgumentException it throws
        ' when the value is absent.
        Regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\System\", True)
        Try
            ' The LocalMachine key is opened inside the Try, so if that open throws, the
            ' current-user delete below it is skipped for this step.
            Using Regkey3 As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\System", True)
                Regkey.DeleteValue("DisableTaskMgr", True)
            End Using
        Catch

        End Try
        ' The null-conditional Close also covers a key that OpenSubKey never returned.
        Regkey?.Close()

        Regkey1 = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run\", True)
        Try
            Using Regkey4 As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                Regkey1.DeleteValue("Jalritra'sHydraVir", True)
            End Using
        Catch

        End Try
        Regkey1?.Close()
        ' Reopens the same Run key as Regkey1 to remove the second startup value.
        Regkey2 = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run\", True)
        Try
            Using Regkey5 As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                Regkey2.DeleteValue("XieshisHydraVir", True)
            End Using
        Catch

        End Try
        Regkey2?.Close()
        ' Shown every time, whether or not any value was actually deleted.
        MessageBox.Show("Registry Removed, if you have already done the first step, the virus is removed!")
    End Sub
End Class
