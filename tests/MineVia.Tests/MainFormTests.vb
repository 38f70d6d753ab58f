Imports MineVia.My

Public Class MainFormTests

    <Fact>
    Public Sub MenusOpenEachWindow()
        Bench.StartInstrument()
        MySettings.Default.pathfolder = Path.Combine(Bench.Root, "src", "Limit")
        Dim main As MainForm = MyProject.Forms.MainForm
        main.Show()
        Dim opened As New List(Of String)
        For Each item In {main.SettingEMailToolStripMenuItem, main.LimitLineToolStripMenuItem, main.AboutToolStripMenuItem}
            Bench.Answer(Function(f)
                             opened.Add(f.Name & If(TypeOf f Is AboutForm, " " & CType(f, AboutForm).VersionLabel.Text, ""))
                             f.Close()
                             Return True
                         End Function)
            item.PerformClick()
        Next
        Assert.Equal({"SettingEmailForm", "LimitSetForm", "AboutForm Version:3.0.0.0"}, opened)

        For Each item In {main.GetTraceToolStripMenuItem, main.EMIPreTestToolStripMenuItem, main.RemoteToolStripMenuItem}
            item.PerformClick()
            Bench.Pump(200)
        Next
        Assert.Equal({"GetTrace", "ReadTraceForm", "RemoteForm"}, main.MdiChildren.Select(Function(f) f.Name).OrderBy(Function(n) n))
        Assert.Empty(Bench.Shown)
    End Sub

    <Fact>
    Public Sub SavedSettingsComeBackOnTheNextStart()
        ' Exit saves the settings; the next start reads each one back as it was, unchanged ones included.
        MySettings.Default.Reload()
        Dim names = MySettings.Default.Properties.Cast(Of Configuration.SettingsProperty)().Select(Function(p) p.Name).ToArray()
        Dim before = names.Select(Function(n) CStr(MySettings.Default.Item(n))).ToArray()
        MySettings.Default.Save()
        MySettings.Default.Reload()
        Assert.Equal(before, names.Select(Function(n) CStr(MySettings.Default.Item(n))))
        Assert.Equal("127", MySettings.Default.Ipaddr1)
    End Sub

End Class
