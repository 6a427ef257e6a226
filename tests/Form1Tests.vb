''' <summary>
''' Tests drive HydraRemoval.Form1 on screen and check its two buttons against real processes and
''' registry values. A shared helper clicks a button while a timer closes each message box the click
''' opens, so the number of boxes stands for the number of messages shown. The process test starts
''' copies of sleep under listed and unlisted names, and the registry test seeds listed and unlisted
''' values. Both check that only the listed items go, and both remove what they created in Finally
''' blocks.
''' </summary>
Public Class Form1Tests

    ''' <summary>Clicks a button of the shown form, closing each message box the click opens, after running onFirstBox
    ''' at the first; returns how many opened.</summary>
    Private Shared Function ClickCountingMessages(form As Form, buttonName As String, Optional onFirstBox As Action = Nothing) As Integer
        ' Each foreign form is recorded here so it is counted and closed once, even if it is still
        ' in OpenForms on a later tick.
        Dim boxes As New List(Of Form)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    ' The tick runs on the UI thread while the modal message box pumps messages.
                    ' ToList snapshots OpenForms because closing a box changes that collection.
                    For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If box IsNot form AndAlso Not boxes.Contains(box) Then
                            ' Runs before the first box closes, so the action happens while the
                            ' click handler is still blocked at its first message.
                            If boxes.Count = 0 Then onFirstBox?.Invoke()
                            boxes.Add(box)
                            box.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            ' PerformClick returns only after the handler has finished, so every box it showed was
            ' seen by a tick before the timer is disposed.
            CType(form.Controls(buttonName), Button).PerformClick()
        End Using
        Return boxes.Count
    End Function

    <Fact>
    Public Sub StartOpensForm1OnTopWithItsButtons()
        Using form As New HydraRemoval.Form1
            form.Show()
            Assert.True(form.TopMost)
            Assert.Equal("Kill task", form.Controls("Button1").Text)
            Assert.Equal("Remove Registry Key", form.Controls("Button2").Text)
        End Using
    End Sub

    <Fact>
    Public Sub KillTaskKillsEachListedProcessWithItsMessage()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim started As New List(Of Process)
        Try
            For Each name In {"Jalritra'sHydraVir", "XieshisHydraVir(1)", "OtherProgram", "Jalritra'sHydraVir(1)"}
                Dim program = Path.Combine(folder, name)
                File.Copy("/bin/sleep", program)
                started.Add(Process.Start(program, "600"))
            Next
            ' Two copies under one name, from a launcher that reaps neither until its input closes.
            Dim twin = Path.Combine(folder, "XieshisHydraVir")
            File.Copy("/bin/sleep", twin)
            ' Until its standard input closes, the shell neither exits nor reaps the two twins, so
            ' killed twins stay its unreaped children.
            Dim launcher = Process.Start(New ProcessStartInfo("/bin/sh", $"-c ""'{twin}' 600 & '{twin}' 600 & read x; wait""") With {.UseShellExecute = False, .RedirectStandardInput = True})
            started.Add(launcher)
            ' Waits up to five seconds until both twins are visible by name before the form
            ' searches for them.
            Assert.True(Threading.SpinWait.SpinUntil(Function() Process.GetProcessesByName("XieshisHydraVir").Length = 2, 5000))
            Using form As New HydraRemoval.Form1
                form.Show()
                ' Jalritra'sHydraVir(1) exits while the first message shows, after the click took its list.
                Assert.Equal(4, ClickCountingMessages(form, "Button1", Sub()
                                                                          started(3).Kill()
                                                                          started(3).WaitForExit()
                                                                      End Sub))
                Assert.True(started(0).WaitForExit(5000))
                Assert.True(started(1).WaitForExit(5000))
                ' OtherProgram is not a listed name, so it must still be running.
                Assert.False(started(2).HasExited)
                launcher.StandardInput.Close()
                Assert.True(launcher.WaitForExit(5000))
                ' Closing the launcher's input let it reap the twins, so a second click should
                ' find nothing and show no message.
                Assert.Equal(0, ClickCountingMessages(form, "Button1"))
            End Using
        Finally
            ' Kills twins still alive and any started process left running before the folder is
            ' deleted.
            For Each survivor In Process.GetProcessesByName("XieshisHydraVir").Concat(started.Where(Function(p) Not p.HasExited))
                survivor.Kill()
            Next
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub RemoveRegistryKeyDeletesTheListedValuesAndAlwaysShowsItsMessage()
        Dim policiesPath = "Software\Microsoft\Windows\CurrentVersion\Policies\System"
        Dim runPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        ' CreateSubKey opens or creates each key; the HydraRemovalTestOther values are unlisted
        ' and must survive.
        Using policies = Registry.CurrentUser.CreateSubKey(policiesPath), run = Registry.CurrentUser.CreateSubKey(runPath)
            policies.SetValue("DisableTaskMgr", 1)
            run.SetValue("Jalritra'sHydraVir", "hydra")
            run.SetValue("XieshisHydraVir", "hydra")
            policies.SetValue("HydraRemovalTestOther", 1)
            run.SetValue("HydraRemovalTestOther", "other")
        End Using
        Using form As New HydraRemoval.Form1
            form.Show()
            Assert.Equal(1, ClickCountingMessages(form, "Button2"))
            ' With the listed values already gone, a second click still shows exactly one message.
            Assert.Equal(1, ClickCountingMessages(form, "Button2"))
        End Using
        ' Opened only now: under Mono a key left open reads empty once another key on its path is closed.
        Using policies = Registry.CurrentUser.OpenSubKey(policiesPath, True), run = Registry.CurrentUser.OpenSubKey(runPath, True)
            Try
                Assert.Null(policies.GetValue("DisableTaskMgr"))
                Assert.Null(run.GetValue("Jalritra'sHydraVir"))
                Assert.Null(run.GetValue("XieshisHydraVir"))
                Assert.NotNull(policies.GetValue("HydraRemovalTestOther"))
                Assert.NotNull(run.GetValue("HydraRemovalTestOther"))
            Finally
                ' Passing False makes DeleteValue skip a missing value instead of throwing.
                policies.DeleteValue("HydraRemovalTestOther", False)
                run.DeleteValue("HydraRemovalTestOther", False)
            End Try
        End Using
    End Sub

End Class
