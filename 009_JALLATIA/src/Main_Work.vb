' Declares module-level events that forms can handle: a multi-module read finishing, showing a
' message box, progress, switching forms and refreshing the tree view. SetProgressBarValue raises
' the progress event with the given value.
Option Explicit On
Option Strict On
Imports NorleNix.Resources.FormResources
Imports NorleNix

Module Main_Work
#Region "其它"

    Public Event ReadMoreOverEvent_Small() '读取多个模块结束事件

    Public Event Ev_MsgboxShow As NorleNix.Common.De_MsgboxShow '主窗体刷新事件

    Public Event Ev_ProgressBarShow As NorleNix.Common.De_ProgressBarShow '主窗体刷新事件

    Sub SetProgressBarValue(ByVal value As Integer)

        RaiseEvent Ev_ProgressBarShow(value)

    End Sub

    Public Event Ev_Set_fr_From As NorleNix.Common.De_Set_fr_From  '更换窗体事件

    Public Event Ev_ChangeTreeview As NorleNix.Common.De_ChangeTreeview  '刷新树状菜单的窗体事件
#End Region
End Module
