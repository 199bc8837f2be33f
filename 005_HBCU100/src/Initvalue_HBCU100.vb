''' <summary>
''' Creates HBCU100's configuration blocks (the layouts of HBCU200's, without 4500). They start at 0 and
''' take the controller's values on Read configuration or a loaded file.
''' </summary>
Module Initvalue_HBCU100
    Public Sub SetInitvalue()
        BigConfig_2000 = New BigConfig(New UInt16(52) {}, 2000, 53, "Config_2000")
        BigConfig_2100 = New BigConfig(New UInt16(4) {}, 2100, 5, "Config_2100")
        BigConfig_2200 = New BigConfig(New UInt16(7) {}, 2200, 8, "Config_2200")
        BigConfig_2300 = New BigConfig(New UInt16(15) {}, 2300, 16, "Config_2300")
        BigConfig_2400 = New BigConfig(New UInt16(11) {}, 2400, 12, "Config_2400")
        BigConfig_2500 = New BigConfig(New UInt16(471) {}, 2500, 472, "Config_2500")
        BigConfig_3500 = New BigConfig(New UInt16(241) {}, 3500, 242, "Config_3500")
    End Sub
End Module
