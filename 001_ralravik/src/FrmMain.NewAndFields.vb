' Declares the main form's shared state (fixed-size arrays of rich text boxes and labels, a drag
' flag, 51-row string tables, empty Tmp strings), and its construction and disposal.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

	Dim RTxtLabel1(7) As RichTextBox
	''' <summary>
	''' Bound 7 gives eight elements, 0 to 7, and each stays Nothing until assigned.
	''' </summary>
	Dim RTxtLabel2(7) As RichTextBox
	Dim RTxtLabel3(7) As RichTextBox
	Dim Line1(7) As Label
	Dim Line2(7) As Label
	Dim Line3(7) As Label
	Dim TxtBox(2) As Label
	Dim TTxtBox(2) As Label
	Dim DragFlag As Boolean = False
	Dim SMNMove As String = ""
	Dim DraData(3, 0) As String
	''' <summary>
	''' Only the last dimension can change under ReDim Preserve, so these tables start with 51 rows
	''' and one column.
	''' </summary>
	Dim KanriKasen(50, 0) As String
	Dim KanriWayC(50, 0) As String
	Dim KanriSo_StA(50, 0) As String
	Dim KanriSo_StB(50, 0) As String
	Dim KanriSo_EnA(50, 0) As String
	Dim KanriSo_EnB(50, 0) As String
	Dim KanriDi_StA(50, 0) As String
	Dim KanriDi_StB(50, 0) As String
	Dim KanriDi_EnA(50, 0) As String
	Dim KanriDi_EnB(50, 0) As String

	Dim TmpBunrui As String = ""
	Dim TmpKubun As String = ""
	Dim TmpKousyu As String = ""
	Dim TmpSyubetu As String = ""
	Dim TmpSaibetu As String = ""
	Dim TmpYobi As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class dispose even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
