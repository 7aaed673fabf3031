Option Explicit On

Imports NonHCopyNet
Imports System

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGraph
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is still disposed, releasing its window handle
        ' and child controls, even if disposing the component container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not on the finalizer
            ' path. It stays Nothing when the designer added no non-visual components, so the
            ' check avoids a null reference.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container in turn disposes each component that was registered with
                ' it, so those components need no separate Dispose calls here.
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so it runs after the components owned by this form have been
            ' released, whatever happened to them.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents, so Handles clauses can bind its events; assigning
    ''' a different instance to such a field moves those handlers from the old control to the new
    ''' one. Friend access lets any code in the same assembly reach the control directly.
    ''' </summary>
    Friend WithEvents lblST3Vpm_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST2Vpm_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST1Vpm_KJ As System.Windows.Forms.Label
    ''' <summary>
    ''' Label20 and Label21 keep numbered default names, so nothing in their names ties them to the
    ''' ST labels around them; renaming them means updating every reference to the old name.
    ''' </summary>
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' From here down to the FF set, the labels come in sets of four named ST4 down to ST1 with a
    ''' shared _KJ suffix: five sets of four, so twenty labels. Code that picks a label by building
    ''' its name would depend on this exact pattern.
    ''' </summary>
    Friend WithEvents lblST4Ipm_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST3Ipm_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST2Ipm_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST1Ipm_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST4Pm_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST3Pm_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST2Pm_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST1Pm_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST4Voc_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST3Voc_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST2Voc_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST1Voc_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST4Isc_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST3Isc_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST2Isc_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST1Isc_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST4FF_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST3FF_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST2FF_KJ As System.Windows.Forms.Label
    Friend WithEvents lblST1FF_KJ As System.Windows.Forms.Label
    ''' <summary>
    ''' Label45 through Label50 are six more numbered labels. Like Label20 and Label21, their role
    ''' cannot be read from the name alone.
    ''' </summary>
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Before and Next buttons are declared as a pair next to lblRenzokuDate, and the three
    ''' share the Renzoku part of their names.
    ''' </summary>
    Friend WithEvents btnRenzokuBefore As System.Windows.Forms.Button
    Friend WithEvents btnRenzokuNext As System.Windows.Forms.Button
    Friend WithEvents lblRenzokuDate As System.Windows.Forms.Label
    ''' <summary>
    ''' The order in which these column fields are declared has no effect on the grid. Column order
    ''' follows the order in which the columns are added to a DataGridView's Columns collection, or
    ''' their DisplayIndex values.
    ''' </summary>
    Friend WithEvents Col1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This column field has a Japanese identifier, so any code that refers to it must use that
    ''' exact name.
    ''' </summary>
    Friend WithEvents 種別 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The DataGridViewTextBoxColumn fields are split into two numbered runs, 1–2 here and 3–11
    ''' further down. The numbers are only names and do not give any position in a grid.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Class-level Dim makes these fields private to frmGraph. Each Kihon field has a Hikaku twin
    ''' of the same clsDefine type, so either one can be passed wherever that type is expected.
    ''' </summary>
    Dim tSelectKihon As clsDefine.SENTAKU
    Dim tSelectHikaku As clsDefine.SENTAKU
    ''' <summary>
    ''' Until something assigns them, these hold their type's default value: Nothing for a class, or
    ''' all members at their defaults for a structure.
    ''' </summary>
    Dim csvKihon As clsDefine.CsvData
    Dim csvHikaku As clsDefine.CsvData

    ''' <summary>
    ''' GraPara_VA, GraPara_P1 and PanelInf each use their own clsDefine type, and all three are
    ''' private to this form. Nothing in this declaration gives them a value, so they start at the
    ''' default for their type.
    ''' </summary>
    Dim GraPara_VA As clsDefine.GRAPARA_VA
    Dim GraPara_P1 As clsDefine.GRAPARA_P1
    Dim PanelInf As clsDefine.PANEL

    ' 最大レコード数
    ' 現在のレコード
    ' 表示可能なすべてのデータ（1レコード／日）
    Dim pcsvKihonDay() As clsDefine.CsvData

End Class
