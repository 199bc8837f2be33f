' Switches the current thread's culture and UI culture to a named culture, then reapplies a form's
' localized resources through a ComponentResourceManager. "$this" is applied to the form itself,
' then every control by its Name, recursing into child controls, ToolStrip items and drop-down
' items. SetLanguage returns False instead of throwing when any step fails, such as an unknown
' culture name.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Resources
Imports System.Threading


Public Class LanguageHelper

    Public Shared Function SetLanguage(ByVal languageName As String, ByVal frm As Form) As Boolean
        Try
            ' ApplyResources reads the current thread's UI culture, so the culture must change
            ' before the resources are applied.
            Thread.CurrentThread.CurrentUICulture = CultureInfo.GetCultureInfo(languageName)
            Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo(languageName)

            ' Create the ComponentResourceManager to inject resources.
            Dim manager = New ComponentResourceManager(frm.GetType)
            manager.ApplyResources(frm, "$this")
            ApplyResouce(frm, manager)

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ' 递归设置控件的资源。
    Private Shared Sub ApplyResouce(ByVal control As Control, ByVal res As ComponentResourceManager)
        For Each item As Control In control.Controls
            ' Resources are keyed by the control's Name, so a control without a matching entry
            ' keeps its values.
            res.ApplyResources(item, item.Name)
            ApplyResouce(item, res)

            ' MenuStrip and other ToolStrip types hold their entries in Items rather than
            ' Controls, so they also go through the ToolStrip overload.
            If item.GetType Is GetType(ToolStrip) Or item.GetType.IsSubclassOf(GetType(ToolStrip)) Then
                ApplyResouce(CType(item, ToolStrip), res)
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
        ' Drop-down items recurse so that nested menu entries are translated too.
        If item.GetType().IsSubclassOf(GetType(ToolStripDropDownItem)) Then
            Dim DropDownItem = CType(item, ToolStripDropDownItem)
            If DropDownItem.DropDownItems.Count > 0 Then
                For Each subItem As ToolStripItem In DropDownItem.DropDownItems
                    ApplyResouce(subItem, resources)
                Next
            End If
        End If

    End Sub


End Class
