<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the non-visual components created with a container, and disposing the container
    ''' disposes every component added to it. Controls placed on the form are disposed with the form
    ''' itself instead.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    '//////////////////////////////////////////////////////////////////////////////////
    '//////////////////////////////////////////////////////////////////////////////////
    '//初期設定

    ' ============================================ ユーザーコントロール配列 ==========================================
    ''' <summary>
    ''' RyoumenH is a Short, so it holds only -32,768 to 32,767. Converting a larger Integer result
    ''' into it, for example through CShort, raises OverflowException rather than wrapping.
    ''' </summary>
    Private RyoumenH As Short                                                         '用紙高さ
    ''' <summary>
    ''' These three title boxes are declared without WithEvents, so no Handles clause can name them.
    ''' Their events must be wired with AddHandler, and such a handler stays on the control object
    ''' until RemoveHandler, even after the field points elsewhere.
    ''' </summary>
    Private RTxtPhotoTitle1 As RichTextBox                                            '写真タイトルテキスト配列
    Private RTxtPhotoTitle2 As RichTextBox                                            '写真タイトルテキスト配列
    Private RTxtPhotoTitle3 As RichTextBox                                            '写真タイトルテキスト配列
    ''' <summary>
    ''' Boolean fields start False, so DrawData, TxtFont and DragFlag read False until code sets
    ''' them.
    ''' </summary>
    Private DrawData As Boolean
    ''' <summary>
    ''' Point is a structure, so WinSize starts at (0, 0) and assigning it copies the value.
    ''' Changing X or Y on a copy leaves this field untouched.
    ''' </summary>
    Private WinSize As Point
    Private TxtFont As Boolean
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. The VB = operator treats Nothing as
    ''' equal to "", but calling an instance member such as .Length or .Trim() on Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Private tempVer As String
    Private Ver2 As String
    ''' <summary>
    ''' DraC is also a Short, so any count or index stored in it is capped at 32,767.
    ''' </summary>
    Private DraC As Short
    Private KanriRosen() As String
    Private KanriRosenC() As String
    ''' <summary>
    ''' KanriKendo holds Short values, unlike the String arrays around it. Text placed into it must
    ''' be converted, and CShort on non-numeric or empty text throws InvalidCastException.
    ''' </summary>
    Private KanriKendo() As Short

End Class
