Imports NorleNix

''' <summary>
''' A controller part against the controller stand-in: starts the stand-in (over Modbus TCP, or the serial
''' pty pair), creates the controller with its tree in Tv, answers modal dialogs with Cancel and closes it all.
''' </summary>
Public MustInherit Class ControllerTests
    Implements IDisposable

    Protected ReadOnly Unit As StandIn
    Protected ReadOnly Contr As Common
    Protected ReadOnly Tv As New TreeView
    Private WithEvents Closer As New Timer With {.Interval = 100, .Enabled = True}

    ''' <summary>registerType: a type of stubs/ControllerStandIn/registers or a register file; createController runs once the stand-in is joined.</summary>
    Protected Sub New(ByVal registerType As String, ByVal createController As Func(Of Common), Optional ByVal serial As Boolean = False)
        Unit = New StandIn(registerType, serial)
        Common.Frm_MDI.Show() ' so that a child's Load runs when it is shown
        Common.fr = Nothing
        Common.compatibleVersion = 20
        Common._StopBits = 1
        Contr = createController()
        Contr.LoadTree(Tv)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Common.fr IsNot Nothing Then Common.fr.Close()
        Common.fr = Nothing
        Common.Frm_MDI.Close()
        Closer.Dispose()
        Unit.Dispose()
    End Sub

    ''' <summary>Answers message boxes and the password dialog with Cancel.</summary>
    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.Modal Then f.DialogResult = DialogResult.Cancel
        Next
    End Sub

    ''' <summary>Selects the node named key, as a click in the tree does, and returns the form it opened.</summary>
    Protected Function Open(ByVal key As String) As Form
        Contr.TreeViewEvents(New TreeViewEventArgs(Tv.Nodes.Find(key, True)(0)))
        Return Common.fr
    End Function

    ''' <summary>Runs step n of the polling cycle once.</summary>
    Protected Sub RunStep(ByVal n As Integer)
        Common.WorkNum = n - 1
        Contr.Main_Cycle()
    End Sub
End Class
