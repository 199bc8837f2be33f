' Switches the current thread's UI and formatting culture to a named culture. It then reapplies a
' form's localized resources to the form and to every nested control, including ToolStrip and
' MenuStrip items and their drop-down items at any depth. SetLanguage starts a recursion through
' three ApplyResouce overloads, chosen by argument type: controls recurse into child controls,
' tool strips walk their items, and items descend into their drop-downs. Resources are looked up
' by each component's Name, and by "$this" for the form itself.
Imports System
Imports System.Windows.Forms
Imports System.Threading
Imports System.Globalization
Imports System.ComponentModel

Public Class LanguageHelper
    Public Shared Function SetLanguage(ByVal languageName As String, ByVal frm As Form) As Boolean

        Try
            ' 要注意languageName的大小写要对应安装的包
            Thread.CurrentThread.CurrentUICulture = CultureInfo.GetCultureInfo(languageName)
            Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo(languageName)

            Dim frmResources As New ComponentModel.ComponentResourceManager(frm.[GetType]())
            frmResources.ApplyResources(frm, "$this")
            ApplyResouce(frm, frmResources)
            Return True
        Catch ex As Exception
            ' Any exception gives False. If the failure comes while applying resources, the new
            ' culture stays in effect.
            Return False
        End Try
    End Function

    Private Shared Sub ApplyResouce(ByVal control As Control, ByVal res As ComponentResourceManager)
        For Each ctl As Control In control.Controls
            res.ApplyResources(ctl, ctl.Name)
            ApplyResouce(ctl, res)

            ' 对MenuStrip、ToolStrip中的按钮等特殊处理
            If ctl.[GetType]() Is GetType(ToolStrip) _
                Or ctl.[GetType]().IsSubclassOf(GetType(ToolStrip)) Then
                ' Items of a ToolStrip or a subclass such as MenuStrip are not in its Controls
                ' collection, so they need this separate pass.
                ApplyResouce(CType(ctl, ToolStrip), res)
            End If
        Next
    End Sub

    Private Shared Sub ApplyResouce(ByVal toolstrip As ToolStrip, ByVal resources As ComponentResourceManager)
        If toolstrip.Items.Count > 0 Then
            For Each item As ToolStripItem In toolstrip.Items
                ApplyResouce(item, resources)
            Next
        End If
    End Sub

    Private Shared Sub ApplyResouce(ByVal item As ToolStripItem, ByVal resources As ComponentResourceManager)
        resources.ApplyResources(item, item.Name)
        If item.[GetType]().IsSubclassOf(GetType(ToolStripDropDownItem)) Then
            Dim dropItem As ToolStripDropDownItem = DirectCast(item, ToolStripDropDownItem)
            If dropItem.DropDownItems.Count > 0 Then
                For Each subItem As ToolStripItem In dropItem.DropDownItems
                    ApplyResouce(subItem, resources)
                Next
            End If
        End If
    End Sub
End Class
