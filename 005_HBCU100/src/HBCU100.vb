
''' <summary>
''' Controller HBCU100. Its screens are HBCU200's protection screens (the same block 2500 layout and Tags,
''' pointed at HBCU100's own block) and the event log; its step machine is WorkMain_HBCU100, its
''' configuration the blocks 2000 to 2500 and 3500 (Define_HBCU100).
''' </summary>
Public Class HBCU100
    Inherits HBCU200.HBCU200

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        MyBase.New(_Name, ifSetContrName)
        SetInitvalue()
        Frm_BCU_Protect.BigConfig_2500 = BigConfig_2500
    End Sub

    ''' <summary>The screens HBCU100 has: the child kept in each of HBCU200's first two groups.</summary>
    Private Shared ReadOnly Kept() As String = {"保护参数设置", "历史记录"}

    ''' <summary>HBCU200's tree without the screens HBCU100 has not.</summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        MyBase.LoadTree(TV)
        TV.Nodes.RemoveAt(2)
        For g As Integer = 0 To 1
            For i As Integer = TV.Nodes(g).Nodes.Count - 1 To 0 Step -1
                If TV.Nodes(g).Nodes(i).Name <> Kept(g) Then TV.Nodes(g).Nodes.RemoveAt(i)
            Next
        Next
    End Sub

    ''' <summary>A group node opens its kept child's screen.</summary>
    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If e.Node.Level = 0 Then e = New TreeViewEventArgs(e.Node.Nodes(Kept(e.Node.Index)))
        MyBase.TreeViewEvents(e)
    End Sub

    Public Overrides Sub Main_Cycle()
        Main_BigCycle()
    End Sub

    Private Function Blocks() As BigConfig()
        Return {BigConfig_2000, BigConfig_2100, BigConfig_2200, BigConfig_2300, BigConfig_2400, BigConfig_2500, BigConfig_3500}
    End Function

    ''' <summary>The .hgm layout of HBCU200.SaveFile: Info, then one element per block with N0001.. values.</summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        If Not LCase(FileName).EndsWith(".hgm") OrElse Len(FileName) < 5 Then Return False
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        BigConfig.SaveFile(FileName, IFWriteContrPassword, Blocks())
        Return True
    End Function

    ''' <summary>Refuses a file written by a newer program (first three version parts), as HBCU200.LoadFile.</summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        If Not BigConfig.LoadFile(FileName, IFWriteContrPassword, Blocks()) Then Return False
        tempPassword = BigConfig_2000.ConfigList(1).IndataValue
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        Return True
    End Function
End Class
