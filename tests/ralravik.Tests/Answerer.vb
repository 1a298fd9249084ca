Imports System.Linq
Imports System.Windows.Forms

' テスト中に開くモーダル画面（確認・ダイアログ）に答える。一番上の画面を Tick の外（BeginInvoke）で押すので、
' 押して開いた確認にも次の Tick が答える
Public NotInheritable Class Answerer
    Implements IDisposable

    ''' <summary>
    ''' A WinForms Timer ticks on the UI thread, so it keeps firing every 200 ms inside the message
    ''' loop that a ShowDialog runs.
    ''' </summary>
    Private ReadOnly Ticker As New Timer With {.Interval = 200}
    Private Failure As Exception
    ' 画面ごとの選択・操作。閉じずに戻れば既定のボタン（OK・はい）で答え、無ければ閉じる
    Public Pick As Action(Of Form)

    Public Sub New()
        AddHandler Ticker.Tick, Sub()
                                    ' OpenForms lists forms in opening order, so the last modal
                                    ' one is the topmost dialog.
                                    Dim fm = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                                    If fm IsNot Nothing Then fm.BeginInvoke(Sub() Reply(fm))
                                End Sub
        Ticker.Start()
    End Sub

    ' 押した先の例外は画面を閉じて、テストの終わりに返す
    Private Sub Reply(fm As Form)
        ' A form that closed since the tick, or that is disabled while its own child dialog is up,
        ' is left alone.
        If Not fm.Visible OrElse Not fm.Enabled Then Return
        Try
            Pick?.Invoke(fm)
            ' If Pick already closed the form, no default answer follows.
            If Not fm.Visible Then Return
            If fm.AcceptButton IsNot Nothing Then fm.AcceptButton.PerformClick() Else fm.Close()
        Catch ex As Exception
            Failure = ex : fm.Close()
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer stops first, so no form is answered after the test; only the last failure is
        ' rethrown.
        Ticker.Dispose()
        If Failure IsNot Nothing Then Throw Failure
    End Sub
End Class
