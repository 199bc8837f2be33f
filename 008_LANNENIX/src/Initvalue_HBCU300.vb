Imports NorleNix

''' <summary>
''' Default values of the eight configuration blocks (array bounds are inclusive: (19) holds 20 words).
''' 2000 module (word 1 the password), 2100 BMU layout (Frm_BMU: count, same model, connector
''' temperature enable, then cells and temperatures per BMU), 2400 outputs (word i = function of
''' output i+1, 9 = remote control, FrmBcuData), 2700 protection (28 groups of 18 words, Frm_BCU_Protect).
''' </summary>
Module Initvalue_HBCU300
    Public InitValue_Config_2000(19) As UShort
    Public InitValue_Config_2100(66) As UShort
    Public InitValue_Config_2300(15) As UShort
    Public InitValue_Config_2400(15) As UShort
    Public InitValue_Config_2500(15) As UShort
    Public InitValue_Config_2600(15) As UShort
    Public InitValue_Config_2700(503) As UShort
    Public InitValue_Config_3700(15) As UShort

    Public Sub SetInitvalue()
        InitValue_Config_2000(1) = 1234
        tempPassword = 1234
        InitValue_Config_2100(0) = 1
        For i As Integer = 3 To 66
            InitValue_Config_2100(i) = 1
        Next
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, 2000, 20, "Config_2000")
        BigConfig_2100 = New BigConfig(InitValue_Config_2100, 2100, 67, "Config_2100")
        BigConfig_2300 = New BigConfig(InitValue_Config_2300, 2300, 16, "Config_2300")
        BigConfig_2400 = New BigConfig(InitValue_Config_2400, 2400, 16, "Config_2400")
        BigConfig_2500 = New BigConfig(InitValue_Config_2500, 2500, 16, "Config_2500")
        BigConfig_2600 = New BigConfig(InitValue_Config_2600, 2600, 16, "Config_2600")
        BigConfig_2700 = New BigConfig(InitValue_Config_2700, 2700, 504, "Config_2700")
        BigConfig_3700 = New BigConfig(InitValue_Config_3700, 3700, 16, "Config_3700")
    End Sub
End Module
