Partial Public Class Frm_Module
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field is declared WithEvents, so any Handles clause naming it stays bound to
    ''' whatever object the field currently holds. Assigning a new control to a field moves its
    ''' handlers to the new control, and setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents Net3_MAC3 As System.Windows.Forms.TextBox
    Friend WithEvents Net3_MAC2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The Net3 group declares only three MAC text boxes, Net3_MAC1 to Net3_MAC3, while the Net2
    ''' group declares six. Code that loops over both groups by index must not assume the same
    ''' count.
    ''' </summary>
    Friend WithEvents Net3_MAC1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The four Net3 IpAddr controls are declared in the order 2, 1, 4, 3, and the Net2 set follows
    ''' the same pattern. Declaration order says nothing about tab order or position, so refer to
    ''' each one by its name.
    ''' </summary>
    Friend WithEvents Net3_IpAddr2 As UserControl.IpAddr
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Net3_IpAddr1 As UserControl.IpAddr
    Friend WithEvents Net3_IpAddr4 As UserControl.IpAddr
    Friend WithEvents Net3_IpAddr3 As UserControl.IpAddr
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    ''' <summary>
    ''' TextBox19 to TextBox30 are twelve plain text boxes. Nothing here ties them to a network
    ''' group, and their names carry no Net prefix, so check their use before renaming them.
    ''' </summary>
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Net2 MAC boxes are numbered 6 down to 1 in declaration order. Code that joins them should
    ''' concatenate by name from 1 to 6 rather than rely on the order of these fields.
    ''' </summary>
    Friend WithEvents Net2_MAC6 As System.Windows.Forms.TextBox
    Friend WithEvents Net2_MAC5 As System.Windows.Forms.TextBox
    Friend WithEvents Net2_MAC4 As System.Windows.Forms.TextBox
    Friend WithEvents Net2_MAC3 As System.Windows.Forms.TextBox
    Friend WithEvents Net2_MAC2 As System.Windows.Forms.TextBox
    Friend WithEvents Net2_MAC1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents Net2_IpAddr2 As UserControl.IpAddr
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Net2_IpAddr1 As UserControl.IpAddr
    Friend WithEvents Net2_IpAddr4 As UserControl.IpAddr
    Friend WithEvents Net2_IpAddr3 As UserControl.IpAddr
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' The three port boxes are declared in descending order, txt_Port3 first. As with the MAC
    ''' boxes, their numeric suffix, not their position, identifies each one.
    ''' </summary>
    Friend WithEvents txt_Port3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Port2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Port1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' The constructor only builds the controls. No stored values reach them until Load runs
    ''' ReadValue, so reading the controls between construction and Load gives only their initial
    ''' state.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "对本窗口控件的直接操作"

#End Region

#Region "窗体属性改变"
    ''' <summary>
    ''' The branch depends only on the shared ReadValueFlag, not on whether the form became enabled
    ''' or disabled. Every change of Enabled either loads or saves, depending on the flag at that
    ''' moment.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        '查看窗体是否启用
        '应该是启用的时候给界面赋原来的值
        If NorleNix.Common.ReadValueFlag Then
            ' With the flag set, disabling the form also calls ReadValue instead of saving. Any
            ' edits made before that point are therefore saved only by the FormClosed handler, and
            ' only if ReadValue has not already replaced them.
            ReadValue()
        Else
            ' With the flag clear, enabling the form also saves the current contents instead of
            ' loading stored values.
            WriteValue()
        End If

    End Sub
#End Region

#Region "窗体事件处理Load Closing 等"
    ''' <summary>
    ''' Saving here writes edits even when Enabled never changes. If the form was disabled first,
    ''' WriteValue runs again on close.
    ''' </summary>
    Private Sub Frm_Module_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '窗体关闭之后自动保存
        WriteValue()
    End Sub

    ''' <summary>
    ''' Load only reads and never saves. A form closed right after opening therefore writes back the
    ''' values just loaded.
    ''' </summary>
    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load calls ReadValue without checking ReadValueFlag, unlike the EnabledChanged handler.
        ' The first fill therefore happens whatever the flag holds, and a later Enabled change may
        ' save or reload depending on the flag at that time.
        Linguister()
        ' ReadValue runs after Linguister, so the loaded values are the last thing set during
        ' Load.
        ReadValue()
    End Sub

#End Region

#Region "各个窗体操作"

#End Region

End Class
