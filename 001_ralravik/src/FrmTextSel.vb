''' <summary>
''' Lets the user choose, for each of nine combo boxes, which of the same fifteen labels it shows.
''' The choices are kept as list positions in MdlMain.DenText, entries 0 to 8. On load, every box is
''' filled with the labels and then set from that array. Clear and default presets change only the
''' on-screen choices. OK copies them back into the array and closes the form, while save also calls
''' MdlMain.SetupIni_S and keeps the form open.
''' </summary>
Public Class FrmTextSel

    Private Sub FrmTextSel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim strAdd As String

        ' Each label's position becomes the index stored in DenText, with 無し at 0 and ファイル名 at 14,
        ' so reordering these calls changes what saved indices mean.
        strAdd = "無し"
        Call cmbAdd(strAdd)

        strAdd = "大分類"
        Call cmbAdd(strAdd)

        strAdd = "区分"
        Call cmbAdd(strAdd)

        strAdd = "工種"
        Call cmbAdd(strAdd)

        strAdd = "種別"
        Call cmbAdd(strAdd)

        strAdd = "細別"
        Call cmbAdd(strAdd)

        strAdd = "予備1"
        Call cmbAdd(strAdd)

        strAdd = "予備2"
        Call cmbAdd(strAdd)

        strAdd = "予備3"
        Call cmbAdd(strAdd)

        strAdd = "予備4"
        Call cmbAdd(strAdd)

        strAdd = "予備5"
        Call cmbAdd(strAdd)

        strAdd = "撮影年月日"
        Call cmbAdd(strAdd)

        strAdd = "撮影箇所"
        Call cmbAdd(strAdd)

        strAdd = "写真タイトル"
        Call cmbAdd(strAdd)

        strAdd = "ファイル名"
        Call cmbAdd(strAdd)

        ' This must follow the fill above, because SelectedIndex throws for any stored value
        ' outside -1 to 14.
        cbTitle.SelectedIndex = MdlMain.DenText(0)
        cb1g.SelectedIndex = MdlMain.DenText(1)
        cb2g.SelectedIndex = MdlMain.DenText(2)
        cb3g.SelectedIndex = MdlMain.DenText(3)
        cb4g.SelectedIndex = MdlMain.DenText(4)
        cb5g.SelectedIndex = MdlMain.DenText(5)
        cb6g.SelectedIndex = MdlMain.DenText(6)
        cb7g.SelectedIndex = MdlMain.DenText(7)
        cb8g.SelectedIndex = MdlMain.DenText(8)

    End Sub

    ''' <summary>
    ''' Adds one label to all nine boxes at once, so the same index means the same label in every
    ''' box.
    ''' </summary>
    Private Sub cmbAdd(AddText As String)

        cbTitle.Items.Add(AddText)
        cb1g.Items.Add(AddText)
        cb2g.Items.Add(AddText)
        cb3g.Items.Add(AddText)
        cb4g.Items.Add(AddText)
        cb5g.Items.Add(AddText)
        cb6g.Items.Add(AddText)
        cb7g.Items.Add(AddText)
        cb8g.Items.Add(AddText)

    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click

        ' Index 0 is the first label added, 無し.
        cbTitle.SelectedIndex = 0
        cb1g.SelectedIndex = 0
        cb2g.SelectedIndex = 0
        cb3g.SelectedIndex = 0
        cb4g.SelectedIndex = 0
        cb5g.SelectedIndex = 0
        cb6g.SelectedIndex = 0
        cb7g.SelectedIndex = 0
        cb8g.SelectedIndex = 0

    End Sub

    Private Sub btnDef_Click(sender As Object, e As EventArgs) Handles btnDef.Click

        ' Traced against the fill order, the title box gets 13 (写真タイトル), boxes 1 to 6 get 大分類
        ' through 予備1, and boxes 7 and 8 get 11 (撮影年月日) and 12 (撮影箇所).
        cbTitle.SelectedIndex = 13
        cb1g.SelectedIndex = 1
        cb2g.SelectedIndex = 2
        cb3g.SelectedIndex = 3
        cb4g.SelectedIndex = 4
        cb5g.SelectedIndex = 5
        cb6g.SelectedIndex = 6
        cb7g.SelectedIndex = 11
        cb8g.SelectedIndex = 12

    End Sub

    Private Sub btnSAVE_Click(sender As Object, e As EventArgs) Handles btnSAVE.Click

        MdlMain.DenText(0) = cbTitle.SelectedIndex
        MdlMain.DenText(1) = cb1g.SelectedIndex
        MdlMain.DenText(2) = cb2g.SelectedIndex
        MdlMain.DenText(3) = cb3g.SelectedIndex
        MdlMain.DenText(4) = cb4g.SelectedIndex
        MdlMain.DenText(5) = cb5g.SelectedIndex
        MdlMain.DenText(6) = cb6g.SelectedIndex
        MdlMain.DenText(7) = cb7g.SelectedIndex
        MdlMain.DenText(8) = cb8g.SelectedIndex
        ' This runs only after all nine entries are updated, so it works from the new values.
        Call MdlMain.SetupIni_S()

        MsgBox("選択項目を保存しました", vbInformation)

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' This copies the choices the same way as save, but it does not call SetupIni_S before
        ' closing.
        MdlMain.DenText(0) = cbTitle.SelectedIndex
        MdlMain.DenText(1) = cb1g.SelectedIndex
        MdlMain.DenText(2) = cb2g.SelectedIndex
        MdlMain.DenText(3) = cb3g.SelectedIndex
        MdlMain.DenText(4) = cb4g.SelectedIndex
        MdlMain.DenText(5) = cb5g.SelectedIndex
        MdlMain.DenText(6) = cb6g.SelectedIndex
        MdlMain.DenText(7) = cb7g.SelectedIndex
        MdlMain.DenText(8) = cb8g.SelectedIndex
        Me.Close()

    End Sub

End Class
