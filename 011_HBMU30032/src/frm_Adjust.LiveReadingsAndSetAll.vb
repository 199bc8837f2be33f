Imports NorleNix.Common

Partial Public Class frm_Adjust

    ''' <summary>lb1-lb32 与 NTC-33/34（lb65、lb67）：第 n 路读 BmuNTCData(2n-1) 高字、BmuNTCData(2n-2) 低字。</summary>
    Private lbs() As Control

    Private Sub frm_Adjust_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Entries for n = 1 to 32 use "lb" & n. Entries 33 and 34 use lb65 and lb67 (2n - 1).
        ' Find(...)(0) throws if a label is missing.
        lbs = Enumerable.Range(1, 34).Select(Function(n) Me.Controls.Find("lb" & If(n <= 32, n, 2 * n - 1), True)(0)).ToArray()
        LoadXSValue()
        ' Setting WorkNum to 4 makes the next poll run step 5, the calibration read, straight
        ' away.
        If WorkNum <> 5 Then
            WorkNum = 4
        End If
        ' Step 5 keeps re-reading while this flag stays set, until FormClosing clears it. times =
        ' 0 makes the next step 2 read the config.
        ComCmd.ReadJZData = True
        ComCmd.OnCommunicationSet = False
        ComCmd.times = 0
    End Sub

    Private Sub frm_Adjust_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ComCmd.ReadJZData = False
        SaveXSValue()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If lbs Is Nothing Then Return
        ' A communication error, or a mismatch between monitor and config names, shows "---" on
        ' every label.
        Dim fault As Boolean = ComData_Err Or Com_Err Or ContrMonitorName <> ContrConfigName
        For n As Integer = 1 To 34
            ' High word at odd index: 1 and 500 give 66036. An all-ones pair shows "+ + +".
            Dim v As Double = BmuNTCData(2 * n - 1) * 65536.0 + BmuNTCData(2 * n - 2)
            lbs(n - 1).Text = If(fault, "---", If(v = UInt32.MaxValue, "+ + +", CStr(v)))
        Next
    End Sub

    ''' <summary>一键设置：各路系数 = JZCSData × 输入值 ÷ 采样值，全部在 700-1300 之内才从 9000 + first 起写入。</summary>
    Private Sub SetAll(ByVal first As Integer, ByVal ups() As NumericUpDown)
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ' A fresh zeroed buffer is made on each call. A channel skipped below, or one whose
        ' calculation throws, stays 0 and fails the 700 to 1300 check.
        ReDim JZDataBuf(ups.Length - 1)
        For k As Integer = 0 To ups.Length - 1
            Dim i As UInt32 = BmuNTCData(2 * (first + k) + 1) * 65536.0 + BmuNTCData(2 * (first + k))
            If i <> 0 And i <> 4294967295UI And JZCSFlag Then
                Try
                    JZDataBuf(k) = Cuint16(CInt(JZCSData(first + k) * Cint32(ups(k).Value) / Cint32(i)))
                Catch ex As Exception
                End Try
            End If
            If JZDataBuf(k) < 700 Or JZDataBuf(k) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Err.SetError(ups(k), "")
        Next
        ' Step 6 writes JZDataBuf(k) to 9000 + first + k. For example, first = 16 gives registers
        ' 9016 to 9031.
        ComCmd.WriteJZData = 9000 + first
    End Sub

    Private Sub Button72_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button72.Click
        SetAll(16, {numUpDown17, numUpDown18, numUpDown19, numUpDown20, numUpDown21, numUpDown22, numUpDown23, numUpDown24,
                    numUpDown25, numUpDown26, numUpDown27, numUpDown28, numUpDown29, numUpDown30, numUpDown31, numUpDown32})
    End Sub

    Private Sub Button80_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button80.Click
        ' first = 32 covers NTC-33/34, which step 6 writes to 9032 and 9033.
        SetAll(32, {numUpDown65, numUpDown67})
    End Sub

    Private Sub Button79_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button79.Click
        If ComCmd.WriteJZData <> 0 Or Not JZCSFlag Then Exit Sub
        ' Both NTC factors are reset to 1000, starting at register 9032.
        JZDataBuf = New Long() {1000, 1000}
        ComCmd.WriteJZData = 9032
        Err.Clear()
    End Sub

    Private Sub btn65_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn65.Click
        Adjust_Temp(numUpDown65, 32)
    End Sub

    Private Sub btn67_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn67.Click
        Adjust_Temp(numUpDown67, 33)
    End Sub
End Class
