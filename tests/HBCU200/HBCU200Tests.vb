Imports System.IO
Imports System.Reflection
Imports NorleNix
Imports HBCU200
Imports HBCU200.Define_HBCU200

''' <summary>The HBCU200 part against the controller stand-in (registers/HBCU200.txt).</summary>
Public Class HBCU200Tests
    Inherits ControllerTests

    Public Sub New()
        MyBase.New("HBCU200", Function() New HBCU200.HBCU200("HBCU200", True))
    End Sub

    ''' <summary>
    ''' Returns the first NumericUpDown of each row inside the form's first control, in row order; a
    ''' row without one throws.
    ''' </summary>
    Private Shared Function Boxes(ByVal f As Form) As List(Of NumericUpDown)
        Return f.Controls(0).Controls.Cast(Of Control).Select(Function(r) r.Controls.OfType(Of NumericUpDown).First()).ToList()
    End Function

    <Fact>
    Public Sub Configuration_ReadIntoASettingsPageAndItsEditWrittenToTheUnit()
        Dim f = Open("电池簇设置")
        Common.ComCmd.RConfig = True
        RunStep(3)
        ' The first box shows 5120 from register 2100 after the read, and 4800 typed into it
        ' reaches the same register at write step 4.
        Assert.Equal(5120, Boxes(f)(0).Value)
        Boxes(f)(0).Value = 4800
        Common.ComCmd.WConfig = True
        RunStep(4)
        Assert.Equal("4800", Unit.Command("get holding 2100"))
    End Sub

    <Fact>
    Public Sub Configuration_WrongPasswordWritesNothing()
        Assert.True(ReadModConfig())
        BigConfig_2100.ConfigList(0).IndataValue = 4800
        ' Putting 1 into register 2001 makes the password check fail, so step 4 writes nothing:
        ' WConfig is still cleared, and register 2100 keeps 5120.
        Unit.Command("holding 2001 1")
        Common.ComCmd.WConfig = True
        RunStep(4)
        Assert.False(Common.ComCmd.WConfig)
        Assert.Equal("5120", Unit.Command("get holding 2100"))
    End Sub

    <Fact>
    Public Sub Protection_EditOfTheOneFormReachesBlock2500()
        Assert.True(ReadModConfig())
        Dim f As Frm_BCU_Protect = Open("电池组总压过高设置")
        Assert.Equal(1, f.ComboBox1.SelectedIndex)
        Assert.Equal(4500, f.EditConfig_4.CValue)
        f.EditConfig_4.CValue = 4700
        ' Opening another screen carries the 4700 edit back into the configuration before
        ' WriteConfig, and the row text check shows the second screen built its rows.
        Dim d = Open("主从通信故障")
        Assert.Equal("CAN1通信故障1级报警类型", d.Controls(0).Controls(0).Controls(0).Text)
        Assert.True(WriteConfig())
        Assert.Equal("4700", Unit.Command("get holding 2502"))
    End Sub

    <Fact>
    Public Sub Protection_NewControllerOpensOnItsDefaultAction()
        ' A box while the screen opens is noted and the screen's rule taken away, else each box brings the next.
        Dim boxes As New List(Of String)
        ' Every 50 ms any modal form is recorded and Common.fr.Tag is cleared, which ends the
        ' chain of boxes; the screen must open without showing any box.
        Using watch As New Timer With {.Interval = 50, .Enabled = True}
            AddHandler watch.Tick, Sub()
                                       For Each b As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToArray()
                                           boxes.Add(b.Text)
                                           Common.fr.Tag = Nothing
                                       Next
                                   End Sub
            Dim f As Frm_BCU_Protect = Open("最大充电电流超限设置")
            Assert.Empty(boxes)
            ' A new controller opens on index 4, its default action.
            Assert.Equal(4, f.ComboBox5.SelectedIndex)
            Assert.Equal("动作4", f.ComboBox5.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EventLog_ReadIntoTheFormAndCleared()
        Dim f As Frm_Event = Open("历史记录")
        Dim grid = f.Controls.OfType(Of DataGridView).Single()
        Common.ComCmd.ReadEventLog = True
        RunStep(7)
        Assert.Equal(2, grid.Rows.Count)
        Assert.Equal("单体电压过高", grid.Rows(0).Cells(2).Value)
        ' Column 25 of the second row holds the BMU position of that record.
        Assert.Equal("BMU1-1", grid.Rows(1).Cells(25).Value)
        Common.ComCmd.ClrEventLog = True
        ' Step 8 clears the log: registers 10000 and 10001 both go to 0, and the grid empties.
        RunStep(8)
        Assert.Equal("0 0", Unit.Command("get holding 10000 2"))
        Assert.Equal(0, grid.Rows.Count)
    End Sub

    <Fact>
    Public Sub LiveData_ShownByTheBcuDataForm()
        ReadModdataCount = 0
        Dim f As FrmBcuData = Open("BCU实时数据")
        RunStep(2)
        ' Runs the private tick once so the labels fill from the data read in step 2.
        f.GetType().GetMethod("Timer1_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
        Assert.Equal("85.6%", f.Label13.Text)
        Assert.Equal("-12.5", f.Label32.Text)
        Assert.Equal("BMU2-5", f.Label40.Text)
        Assert.Equal("2024-05-06 13:14:15", f.Label21.Text)
        Assert.Equal("总电压过高", f.ListBox1.Items(0))
        Assert.True(f.BtnA_1.Visible)
        Assert.False(f.BtnA_2.Visible)
        f.Close()
        Assert.False(Common.ComCmd.RMonitorConfig)
    End Sub

    <Fact>
    Public Sub File_SavedAndLoadedAndANewerOneRefused()
        Common.fr = New Form
        Dim file = Path.Combine(Path.GetTempPath(), "hbcu200test.hgm")
        BigConfig_2500.ConfigList(2).IndataValue = 4321
        Assert.True(Contr.SaveFile(file))
        BigConfig_2500.ConfigList(2).IndataValue = 1
        Assert.True(Contr.LoadFile(file))
        Assert.Equal(4321, CInt(BigConfig_2500.ConfigList(2).IndataValue))
        ' The version in the file is raised past the running one, so LoadFile returns False, and
        ' item 2 of block 2500 keeps the 1 set just before.
        IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("<Version>" & Application.ProductVersion, "<Version>255.0.0.0"))
        BigConfig_2500.ConfigList(2).IndataValue = 1
        Assert.False(Contr.LoadFile(file))
        Assert.Equal(1, CInt(BigConfig_2500.ConfigList(2).IndataValue))
    End Sub
End Class
