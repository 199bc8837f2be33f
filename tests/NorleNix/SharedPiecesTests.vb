Imports NorleNix

''' <summary>BigConfig and the password check through Common's master against the stand-in.</summary>
Public Class SharedPiecesTests

    Private Shared Sub RoundTrip(ByVal serial As Boolean)
        Using s As New StandIn("HBCU200", serial)
            s.Command("holding 2000-2004 1 318 3 4 5")
            ' The block covers five registers from 2000, so ConfigList(1) is register 2001 (318)
            ' and ConfigList(3) is register 2003.
            Dim block As New BigConfig(New UInt16(4) {}, 2000, 5, "Config_2000")
            Assert.True(block.ReadConfig())
            Assert.Equal(318, CInt(block.ConfigList(1).IndataValue))
            block.ConfigList(3).IndataValue = 0
            Assert.True(block.WriteConfig(40, 5))
            Assert.Equal("1 318 3 0 5", s.Command("get holding 2000 5"))
        End Using
    End Sub

    <Fact>
    Public Sub BigConfig_ReadAndWrite_RoundTripOverTcp()
        RoundTrip(False)
    End Sub

    <Fact>
    Public Sub BigConfig_ReadAndWrite_RoundTripOverTheSerialPair()
        RoundTrip(True)
    End Sub

    <Fact>
    Public Sub ReadModulePassword_RightPasses_WrongAsksAndFailsOnCancel()
        Using s As New StandIn("HBCU200")
            Assert.Equal(Common.ReadPWResult.密码正确, Common.ReadModulePassword())
            s.Command("holding 2001 999")
            ' This Windows Forms timer ticks inside the dialog's modal loop and cancels the dialog
            ' every 200 ms.
            Dim closer As New Timer With {.Interval = 200, .Enabled = True}
            AddHandler closer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                            If TypeOf f Is Dialogs.InPW Then f.DialogResult = DialogResult.Cancel
                                        Next
                                    End Sub
            Assert.Equal(Common.ReadPWResult.密码错误, Common.ReadModulePassword())
            closer.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub GetDoubleNum_TruncateCutsToTheDigitsShown()
        ' Truncation drops digits without rounding: 1.26 with 1 digit gives "1.2", not "1.3", and
        ' 0.289 with 2 digits gives "0.28".
        Assert.Equal("1.2", SharedFun.GetDoubleNum(1.26, 1, SharedFun.Add_Cut.截取))
        Assert.Equal("0.28", SharedFun.GetDoubleNum(0.289, 2, SharedFun.Add_Cut.截取))
    End Sub
End Class
