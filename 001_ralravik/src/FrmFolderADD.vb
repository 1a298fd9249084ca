' A Windows Forms dialog that shows the photo folder tree under EnvPath\XML_Data and lets the user
' add, rename, delete and reorder folders, keeping the tree and the disk in step. Each folder on
' disk is named with a three-digit sequence prefix followed by its display name, and folders
' created here also get a PhotoData subfolder. The tree is rebuilt from disk by tv_folderLoad,
' AddSubNodes and AddSubNodes2: each node's Name is its full folder path, and its Text is a level
' label, the name, a trailing space and an optional file count. Selecting a node runs TGV_Change,
' which reads that Text, sets the form title and fills a grid of candidate names through LV0Change
' to LV4Change. FolderADD and FolderReName then switch on the title as their mode. A rename moves
' the directory and calls PhotoDataRef for each photo below it, which rewrites the folder
' hierarchy stored in that photo's .dta file.
Imports System.Text.RegularExpressions
Imports System.IO

Public Class FrmFolderADD
    ''' <summary>
    ''' A bracketed katakana range followed by %, passed as the name filter to the table adapter
    ''' queries. The kana buttons narrow it, and a new tree selection or form load resets it to the
    ''' full range.
    ''' </summary>
    Dim Pm_Kana As String
    ''' <summary>
    ''' True while btnFolderU or btnFolderD reshuffles sibling nodes. The AfterSelect events raised
    ''' by those removes and adds then update only the buttons and skip the grid refresh.
    ''' </summary>
    Dim NodeMove As Boolean
    ''' <summary>
    ''' Set by any change to txt_FolderName, including changes made in code. It is cleared after
    ''' each refresh, so FolderReName acts only after the user has edited the name.
    ''' </summary>
    Dim TxtChange As Boolean
    ''' <summary>
    ''' Hierarchy names that PhotoDataRef derives from a photo's path and writes into its .dta file.
    ''' PhotoDataRef clears them at the end of every call.
    ''' </summary>
    Dim TmpBunrui As String = ""
    Dim TmpKubun As String = ""
    Dim TmpKousyu As String = ""
    Dim TmpSyubetu As String = ""
    Dim TmpSaibetu As String = ""
    Dim TmpYobi As String = ""
    Dim Photodata As Boolean = False
    ''' <summary>
    ''' Blocks TGV_Change until the form has loaded its tables and built the tree, because earlier
    ''' events would otherwise query controls that are still empty.
    ''' </summary>
    Dim TGV_Wait As Boolean = True

    ''' <summary>
    ''' Flattens the tree depth first, with each node placed before its children. Callers scan the
    ''' result to find a node by its Name, which is its full folder path.
    ''' </summary>
    Private Function GetAllNodes(ByVal Nodes As TreeNodeCollection) As ArrayList
        Dim nda As New ArrayList()

        For Each nd As TreeNode In Nodes
            'TreeNodeの配列に追加する
            nda.Add(nd)
            '再帰的に子ノードを取得する
            If nd.GetNodeCount(False) > 0 Then
                nda.AddRange(Me.GetAllNodes(nd.Nodes))
            End If
        Next

        'TreeNodeの配列を返す
        Return nda
    End Function
    

    Private Sub btn_Cxl_Click(sender As Object, e As EventArgs) Handles btn_Cxl.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Stores the selected node's path in TreeFocus so the next opening of the form can reselect
    ''' it. With nothing selected, SelectedNode is Nothing, the property access throws, and the root
    ''' node's key is stored instead.
    ''' </summary>
    Private Sub ADDClosing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            TreeFocus = tv_Folder.SelectedNode.Name
        Catch ex As Exception
            TreeFocus = tv_Folder.Nodes(0).Name
        End Try
    End Sub

    ''' <summary>
    ''' The table fills must run before the first TGV_Change, because the LV queries reload those
    ''' tables and the grids show their rows.
    ''' </summary>
    Private Sub FrmFolderADD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        積算テーブルTableAdapter1.Fill(Sekisan_H20DS_dta.積算テーブル)
        区分テーブルTableAdapter1.Fill(Sekisan_H20DS_dta.区分テーブル)
        tv_folderLoad()
        ' The tree now exists, so later selection and check events may refresh the grid.
        TGV_Wait = False
        Pm_Kana = "[ア-ン]%"

        If TreeFocus = "n00" Then tv_Folder.ExpandAll()
        ' Nodes are keyed by folder path, so an exact Name match restores the previous selection.
        ' Selecting the node raises AfterSelect, which also runs TGV_Change.
        For Each nd As TreeNode In Me.GetAllNodes(tv_Folder.Nodes)
            If nd.Name = TreeFocus Then
                tv_Folder.SelectedNode = nd
                tv_Folder.Focus()
                Exit For
            End If
        Next

        ' Refreshes the grid even when no node matched TreeFocus and AfterSelect never fired.
        Call TGV_Change()
        ' Switching to rename mode causes a further refresh, through rbF_ADD_CheckedChanged when
        ' rbF_ADD is unchecked as a result.
        If ReName Then rbF_Name.Checked = True
        ' The refreshes above write txt_FolderName and so set TxtChange. Clearing it here means a
        ' rename needs a real edit first.
        TxtChange = False
    End Sub

    ''' <summary>
    ''' Each kana button swaps in one row of the syllabary as the filter and refreshes. TGV_Change
    ''' sets the title again from the selected node, so clearing it here is only temporary.
    ''' </summary>
    Private Sub btn_A_Click(sender As Object, e As EventArgs) Handles btn_A.Click
        Pm_Kana = "[ア-オ]%"
        Me.Text = ""
        Call TGV_Change()
    End Sub
    Private Sub btn_KA_Click(sender As Object, e As EventArgs) Handles btn_KA.Click
        ' Katakana code order puts each voiced form after its plain form, so the range カ to ゴ
        ' covers カ, ガ, キ, ギ and so on through ゴ.
        Pm_Kana = "[カ-ゴ]%"
        Me.Text = ""
        Call TGV_Change()
    End Sub
    Private Sub btn_SA_Click(sender As Object, e As EventArgs) Handles btn_SA.Click
        Pm_Kana = "[サ-ゾ]%"
        Me.Text = ""
        Call TGV_Change()
    End Sub
    Private Sub btn_TA_Click(sender As Object, e As EventArgs) Handles btn_TA.Click
        Pm_Kana = "[タ-ド]%"
        Me.Text = ""
        Call TGV_Change()
    End Sub
    Private Sub btn_NA_Click(sender As Object, e As EventArgs) Handles btn_NA.Click
        Pm_Kana = "[ナ-ノ]%"
        Me.Text = ""
        Call TGV_Change()
    End Sub
    Private Sub btn_HA_Click(sender As Object, e As EventArgs) Handles btn_HA.Click
        Pm_Kana = "[ハ-ボ]%"
        Me.Text = ""
        Call TGV_Change()
    End Sub
    Private Sub btn_MA_Click(sender As Object, e As EventArgs) Handles btn_MA.Click
        Pm_Kana = "[マ-モ]%"
        Me.Text = ""
        Call TGV_Change()
    End Sub
    Private Sub btn_YA_Click(sender As Object, e As EventArgs) Handles btn_YA.Click
        Pm_Kana = "[ヤ-ヨ]%"
        Me.Text = ""
        Call TGV_Change()
    End Sub
    Private Sub btn_RA_Click(sender As Object, e As EventArgs) Handles btn_RA.Click
        Pm_Kana = "[ラ-ロ]%"
        Me.Text = ""
        Call TGV_Change()
    End Sub
    Private Sub btn_WA_Click(sender As Object, e As EventArgs) Handles btn_WA.Click
        Pm_Kana = "[ワ]%"
        Me.Text = ""
        Call TGV_Change()
    End Sub
    Private Sub btn_ALL_Click(sender As Object, e As EventArgs) Handles btn_ALL.Click
        Pm_Kana = "[ア-ン]%"
        Me.Text = ""
        Call TGV_Change()
    End Sub
    ''' <summary>
    ''' Copies the clicked row's name into the text box. The column is chosen by the title's first
    ''' two characters and matches the column pair that LV2Change, LV3Change or LV4Change left
    ''' visible: 0 for 工種, 2 for 種別 and 4 for 細別. Titles starting with anything else leave the box
    ''' unchanged.
    ''' </summary>
    Private Sub dgv_Lv2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Lv2.CellClick
        Dim SubText As String = Strings.Left(Me.Text, 2)
        Select Case SubText
            Case "工種"
                txt_FolderName.Text = dgv_Lv2.Item(0, dgv_Lv2.CurrentRow.Index).Value
            Case "種別"
                txt_FolderName.Text = dgv_Lv2.Item(2, dgv_Lv2.CurrentRow.Index).Value
            Case "細別"
                txt_FolderName.Text = dgv_Lv2.Item(4, dgv_Lv2.CurrentRow.Index).Value
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' The 区分 grid has a single name column, so column 0 is always the value copied.
    ''' </summary>
    Private Sub dgv_LV1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_LV1.CellClick
        txt_FolderName.Text = dgv_LV1.Item(0, dgv_LV1.CurrentRow.Index).Value
    End Sub
    ''' <summary>
    ''' Enables the controls by node kind. Labelled folders can be moved, deleted and renamed.
    ''' Category nodes can only receive new folders. The root and 未分類 fall to the last case.
    ''' </summary>
    Private Sub tv_Folder_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv_Folder.AfterSelect
        Dim SubText As String = Strings.Left(tv_Folder.SelectedNode.Text, 2)
        Select Case SubText
            Case "区分", "工種", "種別", "細別", "予備"
                btnFolderU.Enabled = True
                btnFolderD.Enabled = True
                btnFolderDel.Enabled = True
                rbF_Name.Enabled = True
            ' "その" is the first two characters of その他, because only two characters are compared.
            Case "工事", "測量", "調査", "地質", "広報", "設計", "その"
                btnFolderU.Enabled = False
                btnFolderD.Enabled = False
                btnFolderDel.Enabled = False
                rbF_Name.Enabled = False
                rbF_ADD.Enabled = True
            ' rbF_ADD is not changed here, so it keeps whatever state the last category selection
            ' left.
            Case Else
                btnFolderU.Enabled = False
                btnFolderD.Enabled = False
                btnFolderDel.Enabled = False
                rbF_Name.Enabled = False
        End Select
        ' During a node move only the button states are updated, so the filter, the status text
        ' and TxtChange stay as they were.
        If NodeMove = True Then Exit Sub
        chkAll.Checked = False
        Pm_Kana = "[ア-ン]%"
        lblSt.Text = ""
        Call TGV_Change()
        TxtChange = False

    End Sub

    ''' <summary>
    ''' Derives the form's mode from the selected node's Text and shows the matching candidate list.
    ''' The title it sets is the mode that FolderADD, FolderReName and dgv_Lv2_CellClick read later,
    ''' so every path through this method must end with a title.
    ''' </summary>
    Private Sub TGV_Change()

        If TGV_Wait Then Exit Sub

        Try
            Dim SubText As String
            Dim DirectryLen As Short
            ' Clearing the box raises TextChanged, which disables btn_OK until a name is chosen or
            ' typed.
            txt_FolderName.Text = ""

            ' Add mode: the selected node is the parent, and the list offers names for the level
            ' below it.
            If rbF_ADD.Checked = True Then
                SubText = tv_Folder.SelectedNode.Text
                ' Labelled nodes are at least four characters long: a 3-character label plus the
                ' trailing space. Bare category names such as その他 have no space.
                If SubText.Length >= 4 AndAlso SubText.Contains(" ") Then
                    dgv_Lv2.Visible = True
                    dgv_LV1.Visible = False
                    ' Drops the three-character label, then trims characters from the right up to
                    ' and including the first space. For example, "舗装工 (12)" loses ")", "2", "1"
                    ' and "(" in turn, then the space, leaving "舗装工". The loop variable tracks the
                    ' current length, so each Left call removes exactly one character.
                    SubText = Mid(tv_Folder.SelectedNode.Text, 4)
                    For DirectryLen = CShort(SubText.Length) To 0 Step -1
                        If Strings.Right(SubText, 1) <> " " Then
                            SubText = Strings.Left(SubText, DirectryLen - 1)
                        Else
                            SubText = Strings.Left(SubText, DirectryLen - 1)
                            Exit For
                        End If
                    Next
                    ' Four-character labels such as 予備1： match only on their first three
                    ' characters, "予備1".
                    Select Case Strings.Left(tv_Folder.SelectedNode.Text, 3)
                        Case "区分："
                            Me.Text = "工種フォルダの追加"
                            Call LV2Change()
                        Case "工種："
                            Me.Text = "種別フォルダの追加"
                            Call LV3Change(SubText)
                        Case "種別："
                            Me.Text = "細別フォルダの追加"
                            Call LV4Change(SubText)
                        Case "細別："
                            ' At the 細別 level and below there is no table to pick from. LV0Change
                            ' empties the grid, and the name has to be typed.
                            lblSt.Text = "細別フォルダ以下は追加フォルダ名を手入力して追加してください。"
                            Me.Text = "予備1フォルダの追加"
                            Call LV0Change()
                            txt_FolderName.Focus()
                        Case "予備1"
                            Me.Text = "予備2フォルダの追加"
                            lblSt.Text = "細別フォルダ以下は追加フォルダ名を手入力して追加してください。"
                            Call LV0Change()
                        Case "予備2"
                            Me.Text = "予備3フォルダの追加"
                            lblSt.Text = "細別フォルダ以下は追加フォルダ名を手入力して追加してください。"
                            Call LV0Change()
                        Case "予備3"
                            Me.Text = "予備4フォルダの追加"
                            lblSt.Text = "細別フォルダ以下は追加フォルダ名を手入力して追加してください。"
                            Call LV0Change()
                        Case "予備4"
                            Me.Text = "予備5フォルダの追加"
                            lblSt.Text = "細別フォルダ以下は追加フォルダ名を手入力して追加してください。"
                            Call LV0Change()
                        Case "予備5"
                            ' Five spare levels is the deepest the tree goes, as AddSubNodes reads
                            ' no deeper. The 編集 title makes FolderADD refuse the add.
                            MsgBox("これ以上下に予備フォルダを追加することはできません。", MsgBoxStyle.Exclamation, "確認")
                            Me.Text = "フォルダの編集"
                            Call LV0Change()
                        Case Else
                            Me.Text = "フォルダの編集"
                            Call LV0Change()
                    End Select
                Else
                    ' Category node text is the folder name without its prefix, optionally
                    ' followed by a "(n)" count. Splitting on "(" removes the count, so "工事(5)"
                    ' matches "工事". The root and other nodes end in the Case Else, which makes
                    ' adding impossible.
                    Select Case SubText.Split("("c)(0)
                        Case "工事", "測量", "調査", "地質", "広報", "設計", "その他"
                            Me.Text = "区分フォルダの追加"
                            Call LV1Change()
                        Case Else
                            dgv_Lv2.Visible = True
                            dgv_LV1.Visible = False
                            Me.Text = "フォルダの編集"
                            Call LV0Change()
                    End Select
                End If

            Else
                ' Rename mode: the list offers names for the selected node's own level, filtered
                ' by its parent. On a root node Parent is Nothing, so this line throws and the
                ' Catch sets the title that blocks renaming.
                Dim ParentName As String = tv_Folder.SelectedNode.Parent.Text
                SubText = tv_Folder.SelectedNode.Text
                If SubText.Length >= 4 Then
                    dgv_Lv2.Visible = True
                    dgv_LV1.Visible = False
                    SubText = Mid(tv_Folder.SelectedNode.Text, 4)
                    For DirectryLen = CShort(SubText.Length) To 0 Step -1
                        If Strings.Right(SubText, 1) <> " " Then
                            SubText = Strings.Left(SubText, DirectryLen - 1)
                        Else
                            SubText = Strings.Left(SubText, DirectryLen - 1)
                            Exit For
                        End If
                    Next

                    ' The parent's name is trimmed the same way only when it is itself a labelled
                    ' node. A category parent keeps its full text, which then goes to LV3Change or
                    ' LV4Change.
                    If ParentName.Length >= 4 AndAlso ParentName.Contains(" ") Then
                        ParentName = Mid(tv_Folder.SelectedNode.Parent.Text, 4)
                        For DirectryLen = CShort(ParentName.Length) To 0 Step -1
                            If Strings.Right(ParentName, 1) <> " " Then
                                ParentName = Strings.Left(ParentName, DirectryLen - 1)
                            Else
                                ParentName = Strings.Left(ParentName, DirectryLen - 1)
                                Exit For
                            End If
                        Next
                    End If
                    ' For four-character labels, taking the text from its fourth character leaves
                    ' the full-width colon at the front. For example, "予備1：足場 " becomes "：足場"
                    ' after trimming, and this line reduces it to "足場".
                    If Strings.Left(SubText, 1) = "：" Then SubText = Mid(SubText, 2)
                    txt_FolderName.Text = SubText
                    Select Case Strings.Left(tv_Folder.SelectedNode.Text, 3)
                        Case "区分："
                            Me.Text = "区分フォルダ名の編集"
                            Call LV1Change()
                        Case "工種："
                            Me.Text = "工種フォルダ名の編集"
                            Call LV2Change()
                        Case "種別："
                            Me.Text = "種別フォルダ名の編集"
                            ' A 種別 or 細別 list is filtered by the parent's name, so renaming offers
                            ' the same choices that adding under that parent would.
                            Call LV3Change(ParentName)
                        Case "細別："
                            Me.Text = "細別フォルダ名の編集"
                            Call LV4Change(ParentName)
                        Case "予備1"
                            Me.Text = "予備1フォルダ名の編集"
                            Call LV0Change()
                        Case "予備2"
                            Me.Text = "予備2フォルダ名の編集"
                            Call LV0Change()
                        Case "予備3"
                            Me.Text = "予備3フォルダ名の編集"
                            Call LV0Change()
                        Case "予備4"
                            Me.Text = "予備4フォルダ名の編集"
                            Call LV0Change()
                        Case "予備5"
                            Me.Text = "予備5フォルダ名の編集"
                            Call LV0Change()
                        Case Else
                            Me.Text = "フォルダの編集"
                            Call LV0Change()
                    End Select
                Else
                    dgv_Lv2.Visible = True
                    dgv_LV1.Visible = False
                    Me.Text = "フォルダの編集"
                    Call LV0Change()
                End If
            End If
        Catch ex As Exception
            ' Any failure, such as having no selection, falls back to the title that makes
            ' FolderADD and FolderReName refuse to act.
            Me.Text = "フォルダの編集"
        End Try

    End Sub

    ''' <summary>
    ''' Manual-entry mode. The table is reloaded with "非表示" as the name filter, all six grid columns
    ''' are hidden and the kana buttons are disabled, so the grid offers nothing to click.
    ''' </summary>
    Private Sub LV0Change()
        chkAll.Visible = False
        積算テーブルTableAdapter1.LV4_ALL(Sekisan_H20DS_dta.積算テーブル, "非表示", Pm_Kana)
        dgv_Lv2.Columns(0).Visible = False
        dgv_Lv2.Columns(1).Visible = False
        dgv_Lv2.Columns(2).Visible = False
        dgv_Lv2.Columns(3).Visible = False
        dgv_Lv2.Columns(4).Visible = False
        dgv_Lv2.Columns(5).Visible = False

        btn_A.Enabled = False
        btn_KA.Enabled = False
        btn_SA.Enabled = False
        btn_TA.Enabled = False
        btn_NA.Enabled = False
        btn_HA.Enabled = False
        btn_MA.Enabled = False
        btn_YA.Enabled = False
        btn_RA.Enabled = False
        btn_WA.Enabled = False
        btn_ALL.Enabled = False

    End Sub

    ''' <summary>
    ''' 区分 level: switches to dgv_LV1, whose single name column needs no kana filter, so the buttons
    ''' are disabled. No query runs here, so the grid shows what the 区分 table already holds.
    ''' </summary>
    Private Sub LV1Change()
        chkAll.Visible = False
        dgv_Lv2.Visible = False
        dgv_LV1.Visible = True

        btn_A.Enabled = False
        btn_KA.Enabled = False
        btn_SA.Enabled = False
        btn_TA.Enabled = False
        btn_NA.Enabled = False
        btn_HA.Enabled = False
        btn_MA.Enabled = False
        btn_YA.Enabled = False
        btn_RA.Enabled = False
        btn_WA.Enabled = False
        btn_ALL.Enabled = False

    End Sub

    ''' <summary>
    ''' 工種 level: reloads with only the kana filter and shows columns 0 and 1. chkAll is hidden
    ''' because this list is not narrowed by a parent.
    ''' </summary>
    Private Sub LV2Change()
        積算テーブルTableAdapter1.LV2_ALL(Sekisan_H20DS_dta.積算テーブル, Pm_Kana)
        chkAll.Text = "すべての工種を表示する"
        chkAll.Visible = False
        dgv_Lv2.Columns(0).Visible = True
        dgv_Lv2.Columns(1).Visible = True
        dgv_Lv2.Columns(2).Visible = False
        dgv_Lv2.Columns(3).Visible = False
        dgv_Lv2.Columns(4).Visible = False
        dgv_Lv2.Columns(5).Visible = False

        btn_A.Enabled = True
        btn_KA.Enabled = True
        btn_SA.Enabled = True
        btn_TA.Enabled = True
        btn_NA.Enabled = True
        btn_HA.Enabled = True
        btn_MA.Enabled = True
        btn_YA.Enabled = True
        btn_RA.Enabled = True
        btn_WA.Enabled = True
        btn_ALL.Enabled = True

    End Sub
    ''' <summary>
    ''' 種別 level: SelectName is the 工種 name above. When chkAll is checked, the list ignores the
    ''' parent and shows every 種別 that matches the kana filter. Columns 2 and 3 hold this level.
    ''' </summary>
    Private Sub LV3Change(ByVal SelectName As String)
        If chkAll.Checked Then
            積算テーブルTableAdapter1.LV3_ALL2(Sekisan_H20DS_dta.積算テーブル, Pm_Kana)
        Else
            積算テーブルTableAdapter1.LV3_ALL(Sekisan_H20DS_dta.積算テーブル, SelectName, Pm_Kana)
        End If

        chkAll.Text = "すべての種別を表示する"
        chkAll.Visible = True
        chkAll.Enabled = True

        dgv_Lv2.Columns(0).Visible = False
        dgv_Lv2.Columns(1).Visible = False
        dgv_Lv2.Columns(2).Visible = True
        dgv_Lv2.Columns(3).Visible = True
        dgv_Lv2.Columns(4).Visible = False
        dgv_Lv2.Columns(5).Visible = False

        btn_A.Enabled = True
        btn_KA.Enabled = True
        btn_SA.Enabled = True
        btn_TA.Enabled = True
        btn_NA.Enabled = True
        btn_HA.Enabled = True
        btn_MA.Enabled = True
        btn_YA.Enabled = True
        btn_RA.Enabled = True
        btn_WA.Enabled = True
        btn_ALL.Enabled = True

    End Sub
    ''' <summary>
    ''' 細別 level: the same as LV3Change one level down, with columns 4 and 5 visible. SelectName is
    ''' the 種別 name above.
    ''' </summary>
    Private Sub LV4Change(ByVal SelectName As String)
        If chkAll.Checked Then
            積算テーブルTableAdapter1.LV4_ALL2(Sekisan_H20DS_dta.積算テーブル, Pm_Kana)
        Else
            積算テーブルTableAdapter1.LV4_ALL(Sekisan_H20DS_dta.積算テーブル, SelectName, Pm_Kana)
        End If

        chkAll.Text = "すべての細別を表示する"
        chkAll.Visible = True
        chkAll.Enabled = True

        dgv_Lv2.Columns(0).Visible = False
        dgv_Lv2.Columns(1).Visible = False
        dgv_Lv2.Columns(2).Visible = False
        dgv_Lv2.Columns(3).Visible = False
        dgv_Lv2.Columns(4).Visible = True
        dgv_Lv2.Columns(5).Visible = True

        btn_A.Enabled = True
        btn_KA.Enabled = True
        btn_SA.Enabled = True
        btn_TA.Enabled = True
        btn_NA.Enabled = True
        btn_HA.Enabled = True
        btn_MA.Enabled = True
        btn_YA.Enabled = True
        btn_RA.Enabled = True
        btn_WA.Enabled = True
        btn_ALL.Enabled = True
    End Sub

    ''' <summary>
    ''' A double-click acts like the OK button. Row index -1 is the column header, which has no
    ''' value to use.
    ''' </summary>
    Private Sub dgv_Lv2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Lv2.CellDoubleClick
        If e.RowIndex = -1 Then Exit Sub
        If rbF_ADD.Checked = True Then
            Call FolderADD()
        Else
            Call FolderReName()
        End If
    End Sub
    Private Sub dgv_LV1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_LV1.CellDoubleClick
        If e.RowIndex = -1 Then Exit Sub
        If rbF_ADD.Checked = True Then
            Call FolderADD()
        Else
            Call FolderReName()
        End If
    End Sub

    Private Sub btn_OK_Click(sender As Object, e As EventArgs) Handles btn_OK.Click
        If rbF_ADD.Checked = True Then
            Call FolderADD()
        Else
            Call FolderReName()
        End If
    End Sub

    ''' <summary>
    ''' Adds a child folder under the selected node using the name in txt_FolderName. It works out
    ''' the sequence prefix, rejects illegal characters and duplicate names, then adds the tree node
    ''' and creates the folder with its PhotoData subfolder. The label comes from the form title set
    ''' by TGV_Change.
    ''' </summary>
    Private Sub FolderADD()
        If Not (tv_Folder.SelectedNode Is Nothing) Then
            Dim nd As New TreeNode
            Dim TreeName As String = ""
            Dim FolderNo As Short
            nd = tv_Folder.SelectedNode
            ' This title marks nodes that TGV_Change found cannot take children: the root, 未分類,
            ' unlisted labels and anything below 予備5.
            If Me.Text = "フォルダの編集" Then
                MsgBox("このフォルダの下に新しいフォルダを追加することはできません。", MsgBoxStyle.Information, "確認")
                Exit Sub
            End If
            ' Full-width letters, digits, commas and periods are narrowed before the name is used
            ' in both the node text and the path.
            txt_FolderName.Text = WideAlphaNumToNarrow(txt_FolderName.Text)
            Select Case Me.Text
                Case "区分フォルダの追加"
                    TreeName = "区分"
                Case "工種フォルダの追加"
                    TreeName = "工種"
                Case "種別フォルダの追加"
                    TreeName = "種別"
                Case "細別フォルダの追加"
                    TreeName = "細別"
                Case "予備1フォルダの追加"
                    TreeName = "予備1"
                Case "予備2フォルダの追加"
                    TreeName = "予備2"
                Case "予備3フォルダの追加"
                    TreeName = "予備3"
                Case "予備4フォルダの追加"
                    TreeName = "予備4"
                Case "予備5フォルダの追加"
                    TreeName = "予備5"
                Case Else

            End Select

            ' The node text follows the pattern AddSubNodes2 produces on reload: label, full-width
            ' colon, name, trailing space.
            Dim newFolder As New TreeNode(TreeName & "：" & txt_FolderName.Text & " ")
            ' Subtracting one discounts the PhotoData subfolder. For example, a parent holding
            ' PhotoData and folders 000 to 002 gives a count of 4, so the new prefix is 003. The
            ' prefix thus continues the sibling order.
            FolderNo = System.IO.Directory.GetDirectories(tv_Folder.SelectedNode.Name).GetLength(0) - 1
            newFolder.Name = tv_Folder.SelectedNode.Name & "\" & FolderNo.ToString("000") & txt_FolderName.Text

            Dim FolderNameVer As String = ""
            Dim FolderNameVer2 As String = ""
            ' Scans the typed name one character at a time and stops at the first character that
            ' is not allowed in the folder name. Nothing has been added or created at that point.
            For Cnt As Short = 1 To CShort(txt_FolderName.Text.Length)
                FolderNameVer = Strings.Left(txt_FolderName.Text, Cnt)
                FolderNameVer = Strings.Right(FolderNameVer, 1)
                If FolderNameVer = "\" Or FolderNameVer = "/" Or FolderNameVer = ":" Or FolderNameVer = "," Or FolderNameVer = ";" Or FolderNameVer = """" Or FolderNameVer = "*" Or FolderNameVer = "?" Or FolderNameVer = "<" Or FolderNameVer = ">" Or FolderNameVer = "|" Then
                    MsgBox("フォルダ名に次の文字は使えません。" + ControlChars.Cr + "　　\ / : , ; * ? "" < > | """, MsgBoxStyle.Exclamation, "禁止文字の確認")
                    Exit Sub
                End If
            Next
            ' Searching from the right for the last backslash isolates the new folder's name
            ' without its three-digit prefix. For "\003舗装工" the backslash is found at Cnt 7, and
            ' Right(name, 3) gives "舗装工". This is the key that duplicates are checked against.
            For Cnt As Short = 1 To CShort(newFolder.Name.Length)
                FolderNameVer = Strings.Right(newFolder.Name, Cnt)
                FolderNameVer = Strings.Left(FolderNameVer, 1)
                If FolderNameVer = "\" Then
                    FolderNameVer = Strings.Right(newFolder.Name, Cnt - 4)
                    Exit For
                End If
            Next

            Dim subDirecrty As String = String.Empty
            ' Each existing subfolder is stripped of its prefix the same way, so two folders count
            ' as duplicates when their names match, whatever their numbers.
            Dim subDirectorys As String() = Directory.GetDirectories(tv_Folder.SelectedNode.Name, "*")

            For Each subDirectory As String In subDirectorys

                For Cnt As Short = 1 To CShort(subDirectory.Length)
                    FolderNameVer2 = Strings.Right(subDirectory, Cnt)
                    FolderNameVer2 = Strings.Left(FolderNameVer2, 1)
                    If FolderNameVer2 = "\" Then
                        FolderNameVer2 = Strings.Right(subDirectory, Cnt - 4)
                        Exit For
                    End If
                Next
                ' The comparison is ordinal. Narrowing the width beforehand means a full-width and
                ' a half-width spelling of the same name are treated as the same.
                If FolderNameVer2 = FolderNameVer Then
                    MsgBox("すでに同じ名前のフォルダが追加されています。")
                    Exit Sub
                End If
            Next

            ' The node is added before the directories are created. The node's Name is the path
            ' that is created just after.
            tv_Folder.SelectedNode.Nodes.Add(newFolder)

            ' Every folder gets a PhotoData subfolder. AddSubNodes skips it when building the
            ' tree, and the prefix count above relies on it.
            System.IO.Directory.CreateDirectory(newFolder.Name)
            System.IO.Directory.CreateDirectory(newFolder.Name & "\PhotoData")
            txt_FolderName.Text = ""
            tv_Folder.SelectedNode.Expand()

        End If

    End Sub

    ''' <summary>
    ''' Renames the selected folder and keeps its numeric prefix, so its position stays the same. It
    ''' does nothing unless the user has edited the name since the last refresh. After moving the
    ''' directory it rebuilds the tree, reselects the renamed node and rewrites the .dta files of
    ''' every photo below it.
    ''' </summary>
    Private Sub FolderReName()

        If Not (tv_Folder.SelectedNode Is Nothing) AndAlso TxtChange Then

            Dim nd As New TreeNode
            Dim TreeName As String = ""
            nd = tv_Folder.SelectedNode

            ' Nodes that cannot be renamed leave TGV_Change with this title.
            If Me.Text = "フォルダの編集" Then
                MsgBox("このフォルダの名前を変更することはできません。", MsgBoxStyle.Information, "確認")
                Exit Sub
            End If

            txt_FolderName.Text = WideAlphaNumToNarrow(txt_FolderName.Text)
            Select Case Me.Text
                Case "区分フォルダ名の編集"
                    TreeName = "区分"
                Case "工種フォルダ名の編集"
                    TreeName = "工種"
                Case "種別フォルダ名の編集"
                    TreeName = "種別"
                Case "細別フォルダ名の編集"
                    TreeName = "細別"
                Case "予備1フォルダ名の編集"
                    TreeName = "予備1"
                Case "予備2フォルダ名の編集"
                    TreeName = "予備2"
                Case "予備3フォルダ名の編集"
                    TreeName = "予備3"
                Case "予備4フォルダ名の編集"
                    TreeName = "予備4"
                Case "予備5フォルダ名の編集"
                    TreeName = "予備5"
                Case Else

            End Select

            Dim newFolder As New TreeNode(TreeName & "：" & txt_FolderName.Text & " ")
            Dim FolderpNo As String = ""
            ' Finds the last backslash in the node's path and keeps the three characters after it.
            ' For example, "…\003舗装工" gives "003".
            For Cnt As Short = 1 To CShort(tv_Folder.SelectedNode.Name.Length)
                If Strings.Left(Strings.Right(tv_Folder.SelectedNode.Name, Cnt), 1) = "\" Then
                    FolderpNo = Strings.Left(Strings.Right(tv_Folder.SelectedNode.Name, Cnt - 1), 3)
                    Exit For
                End If
            Next
            newFolder.Name = tv_Folder.SelectedNode.Parent.Name & "\" & FolderpNo & txt_FolderName.Text

            Dim FolderNameVer As String = ""
            Dim FolderNameVer2 As String = ""
            For Cnt As Short = 1 To CShort(txt_FolderName.Text.Length)

                FolderNameVer = Strings.Left(txt_FolderName.Text, Cnt)
                FolderNameVer = Strings.Right(FolderNameVer, 1)
                If FolderNameVer = "\" Or FolderNameVer = "/" Or FolderNameVer = ":" Or FolderNameVer = "," Or FolderNameVer = ";" Or FolderNameVer = """" Or FolderNameVer = "*" Or FolderNameVer = "?" Or FolderNameVer = "<" Or FolderNameVer = ">" Or FolderNameVer = "|" Then
                    MsgBox("フォルダ名に次の文字は使えません。" + ControlChars.Cr + "　　\ / : , ; * ? "" < > | """, MsgBoxStyle.Exclamation, "禁止文字の確認")
                    Exit Sub
                End If
            Next
            For Cnt As Short = 1 To CShort(newFolder.Name.Length)
                FolderNameVer = Strings.Right(newFolder.Name, Cnt)
                FolderNameVer = Strings.Left(FolderNameVer, 1)
                If FolderNameVer = "\" Then
                    FolderNameVer = Strings.Right(newFolder.Name, Cnt - 4)
                    Exit For
                End If
            Next

            Dim subDirecrty As String = String.Empty
            ' The folder being renamed is among these siblings, so typing its current name again
            ' is reported as a duplicate.
            Dim subDirectorys As String() = Directory.GetDirectories(tv_Folder.SelectedNode.Parent.Name, "*")

            For Each subDirectory As String In subDirectorys

                For Cnt As Short = 1 To CShort(subDirectory.Length)
                    FolderNameVer2 = Strings.Right(subDirectory, Cnt)
                    FolderNameVer2 = Strings.Left(FolderNameVer2, 1)
                    If FolderNameVer2 = "\" Then
                        FolderNameVer2 = Strings.Right(subDirectory, Cnt - 4)
                        Exit For
                    End If
                Next
                If FolderNameVer2 = FolderNameVer Then
                    MsgBox("すでに同じ名前のフォルダが存在します。別の名前を指定してください。")
                    Exit Sub
                End If
            Next
            ' The whole subtree moves with the directory, so every child node path and photo path
            ' changes. That is why the tree is rebuilt rather than edited.
            System.IO.Directory.Move(tv_Folder.SelectedNode.Name, newFolder.Name)
            Dim Tmp_G As String = newFolder.Name
            Photodata = True
            ' Rebuilding replaces every node. The renamed folder is found again by its new path
            ' before its files are processed.
            tv_folderLoad()
            For Each nd2 As TreeNode In Me.GetAllNodes(tv_Folder.Nodes)
                If nd2.Name = Tmp_G Then
                    tv_Folder.SelectedNode = nd2
                    Exit For
                End If
            Next
            ' The photos directly in the renamed folder are rewritten first, so that their .dta
            ' files record the new name.
            If System.IO.Directory.GetFiles(tv_Folder.SelectedNode.Name).Length <> 0 Then
                For Each strSrcFile As String In System.IO.Directory.GetFiles(tv_Folder.SelectedNode.Name)
                    Call PhotoDataRef(strSrcFile)
                Next
            End If
            ' Every nested folder is walked as well, because each photo below the renamed folder
            ' stores the full folder hierarchy. Paths ending in PhotoData, which is 9 characters,
            ' hold the .dta files and are skipped at every depth.
            Dim SubFolder() As String = System.IO.Directory.GetDirectories(tv_Folder.SelectedNode.Name, "*", System.IO.SearchOption.AllDirectories)
            For Cnt As Short = 0 To CShort(SubFolder.Length - 1)
                If Microsoft.VisualBasic.Strings.Right(SubFolder(Cnt), 9) <> "PhotoData" Then
                    If Directory.GetFiles(SubFolder(Cnt)).Length <> 0 Then
                        For Each strSrcFile As String In Directory.GetFiles(SubFolder(Cnt))
                            Call PhotoDataRef(strSrcFile)
                        Next
                    End If
                End If
            Next
            txt_FolderName.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected labelled folder, after confirmation, together with everything in it. It
    ''' then renumbers the following siblings so the prefixes stay contiguous and match the node
    ''' indexes again.
    ''' </summary>
    Private Sub btnFolderDel_Click(sender As Object, e As EventArgs) Handles btnFolderDel.Click
        Dim SubText As String = Strings.Left(tv_Folder.SelectedNode.Text, 2)
        Select Case SubText
            Case "区分", "工種", "種別", "細別", "予備"
                Dim result As MsgBoxResult = MsgBox("このフォルダを削除するとこのフォルダ以下に登録されているサブフォルダ、写真情報なども消去されます。" & ControlChars.Cr & ControlChars.Cr & "フォルダを削除してもよろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "フォルダ削除")
                If result = MsgBoxResult.Ok Then
                    ' The directory is deleted first, while the node is still in the tree. The
                    ' loop below reads the later siblings through the node's parent.
                    System.IO.Directory.Delete(tv_Folder.SelectedNode.Name, True)

                    Dim FolderpNo As String = ""
                    Dim FolderPName As String
                    Dim CntFolder As Short
                    ' The directory count is taken after the delete and includes PhotoData. For
                    ' example, a parent with PhotoData and folders 000 to 003, with 001 deleted,
                    ' gives 4. The loop then runs for indexes 1 to 2, renaming 002 to 001 and 003
                    ' to 002.
                    Dim FolderQty As Integer = System.IO.Directory.GetDirectories(tv_Folder.SelectedNode.Parent.Name).GetLength(0)
                    ' Relies on each sibling node's index equalling its folder's prefix.
                    ' AddSubNodes keeps that true by sorting ordinally, and this renumbering keeps
                    ' it true.
                    For CntFolder = tv_Folder.SelectedNode.Index To FolderQty - 2
                        For Cnt As Short = 1 To CShort(tv_Folder.SelectedNode.Parent.Nodes(CntFolder + 1).Name.Length)
                            FolderpNo = Strings.Left(Strings.Right(tv_Folder.SelectedNode.Parent.Nodes(CntFolder + 1).Name, Cnt), 1)
                            If FolderpNo = "\" Then
                                FolderpNo = Microsoft.VisualBasic.Strings.Right(tv_Folder.SelectedNode.Parent.Nodes(CntFolder + 1).Name, Cnt - 4)
                                Exit For
                            End If
                        Next
                        ' The name without its prefix is taken from the next node's path, and the
                        ' folder moves from prefix i+1 to prefix i. The node's Name is then
                        ' updated so that later operations use the new path.
                        Dim FolderCName As String = tv_Folder.SelectedNode.Parent.Name & "\" & (CntFolder + 1).ToString("000") & FolderpNo
                        FolderPName = tv_Folder.SelectedNode.Parent.Name & "\" & CntFolder.ToString("000") & FolderpNo
                        System.IO.Directory.Move(FolderCName, FolderPName)
                        tv_Folder.SelectedNode.Parent.Nodes(CntFolder + 1).Name = FolderPName
                    Next

                    ' The node is removed last, after the renumbering loop no longer needs
                    ' SelectedNode.Parent.
                    tv_Folder.SelectedNode.Remove()             'SelectedNode.Text を削除
                End If
            Case Else
                MsgBox("このフォルダは削除することができません。", MsgBoxStyle.Information, "フォルダ削除")
        End Select
    End Sub

    ''' <summary>
    ''' Swaps the selected folder with the one above it, first in the tree and then on disk. It
    ''' rewrites both folders' prefixes to their new indexes, then rebuilds the tree and reselects
    ''' the moved folder by its new path. The first node cannot move up.
    ''' </summary>
    Private Sub btnFolderU_Click(sender As Object, e As EventArgs) Handles btnFolderU.Click
        Dim TmpNode As New TreeNode
        If tv_Folder.SelectedNode.Index <> 0 Then
            Dim oldindex As Int16
            ' Set while nodes are removed and re-added, so the resulting AfterSelect events leave
            ' the grid alone.
            NodeMove = True
            oldindex = tv_Folder.SelectedNode.Index

            ' The previous sibling is cloned with its subtree, removed and appended. Every node
            ' from the old index onward is then rotated to the end. For example, with [A,B,C,D]
            ' and C selected, the result is [A,C,B,D]. The selected node is never cloned, so
            ' SelectedNode stays valid throughout.
            TmpNode = tv_Folder.SelectedNode.Parent.Nodes(oldindex - 1).Clone
            tv_Folder.SelectedNode.Parent.Nodes(oldindex - 1).Remove()
            tv_Folder.SelectedNode.Parent.Nodes.Add(TmpNode)

            ' Moves the nodes that followed the selected one back behind the relocated previous
            ' sibling, restoring their order.
            For CntF As Short = oldindex To tv_Folder.SelectedNode.Parent.Nodes.Count - 2
                TmpNode = tv_Folder.SelectedNode.Parent.Nodes(oldindex).Clone
                tv_Folder.SelectedNode.Parent.Nodes(oldindex).Remove()
                tv_Folder.SelectedNode.Parent.Nodes.Add(TmpNode)
            Next
            NodeMove = False

            ' Takes the selected folder's name without its prefix: the part after the last
            ' backslash, less three characters.
            Dim FolderpNo As String = ""
            For Cnt As Short = 1 To CShort(tv_Folder.SelectedNode.Name.Length)
                FolderpNo = Strings.Right(tv_Folder.SelectedNode.Name, Cnt)
                FolderpNo = Strings.Left(FolderpNo, 1)
                If FolderpNo = "\" Then
                    FolderpNo = Microsoft.VisualBasic.Strings.Right(tv_Folder.SelectedNode.Name, Cnt - 4)
                    Exit For
                End If
            Next
            ' The node's new index becomes its new prefix. For example, C moves from "002C" to
            ' "001C" while B still holds "001B". The folders do not clash, because their names
            ' differ.
            Dim FolderNo As Int16 = tv_Folder.SelectedNode.Index
            Dim NewFName As String = tv_Folder.SelectedNode.Parent.Name & "\" & FolderNo.ToString("000") & FolderpNo
            System.IO.Directory.Move(tv_Folder.SelectedNode.Name, NewFName)
            tv_Folder.SelectedNode.Name = NewFName

            ' The former previous sibling now sits at the index just after the moved folder, and
            ' it receives that index as its prefix.
            For Cnt As Short = 1 To CShort(tv_Folder.SelectedNode.Parent.Nodes(FolderNo + 1).Name.Length)
                FolderpNo = Strings.Right(tv_Folder.SelectedNode.Parent.Nodes(FolderNo + 1).Name, Cnt)
                FolderpNo = Strings.Left(FolderpNo, 1)
                If FolderpNo = "\" Then
                    FolderpNo = Microsoft.VisualBasic.Strings.Right(tv_Folder.SelectedNode.Parent.Nodes(FolderNo + 1).Name, Cnt - 4)
                    Exit For
                End If
            Next
            FolderNo = FolderNo + 1
            Dim PlusFName As String = tv_Folder.SelectedNode.Parent.Name & "\" & FolderNo.ToString("000") & FolderpNo
            System.IO.Directory.Move(tv_Folder.SelectedNode.Parent.Nodes(FolderNo).Name, PlusFName)
            tv_Folder.SelectedNode.Parent.Nodes(FolderNo).Name = PlusFName

            ' The path is stored before rebuilding, because tv_folderLoad replaces every node,
            ' including the selected one.
            Dim Tmp_G As String = tv_Folder.SelectedNode.Name
            Photodata = False
            tv_folderLoad()
            For Each nd As TreeNode In Me.GetAllNodes(tv_Folder.Nodes)
                If nd.Name = Tmp_G Then
                    tv_Folder.SelectedNode = nd
                    Exit For
                End If
            Next
        End If

        tv_Folder.Focus()
    End Sub

    ''' <summary>
    ''' Swaps the selected folder with the one below it, mirroring btnFolderU_Click. The last
    ''' sibling cannot move down.
    ''' </summary>
    Private Sub btnFolderD_Click(sender As Object, e As EventArgs) Handles btnFolderD.Click
        Dim TmpNode As New TreeNode
        ' Removes the next sibling and appends its clone, then rotates every node from the old
        ' index onward to the end.
        If tv_Folder.SelectedNode.Index <> tv_Folder.SelectedNode.Parent.Nodes.Count - 1 Then

            Dim oldindex As Int16
            NodeMove = True
            oldindex = tv_Folder.SelectedNode.Index

            TmpNode = tv_Folder.SelectedNode.Parent.Nodes(oldindex + 1).Clone
            tv_Folder.SelectedNode.Parent.Nodes(oldindex + 1).Remove()
            tv_Folder.SelectedNode.Parent.Nodes.Add(TmpNode)

            ' Unlike moving up, the selected node itself is cloned and re-added in this loop. For
            ' example, with [A,B,C,D] and B selected, the order ends as [A,C,B,D], with B now a
            ' copy.
            For CntF As Short = oldindex To tv_Folder.SelectedNode.Parent.Nodes.Count - 2
                TmpNode = tv_Folder.SelectedNode.Parent.Nodes(oldindex).Clone
                tv_Folder.SelectedNode.Parent.Nodes(oldindex).Remove()
                tv_Folder.SelectedNode.Parent.Nodes.Add(TmpNode)
            Next
            ' Reselects the copy of the moved node, which now sits at oldindex + 1.
            tv_Folder.SelectedNode = tv_Folder.SelectedNode.Parent.Nodes(oldindex + 1)
            NodeMove = False

            Dim FolderpNo As String = ""
            For Cnt As Short = 1 To CShort(tv_Folder.SelectedNode.Name.Length)
                FolderpNo = Strings.Right(tv_Folder.SelectedNode.Name, Cnt)
                FolderpNo = Strings.Left(FolderpNo, 1)
                If FolderpNo = "\" Then
                    FolderpNo = Microsoft.VisualBasic.Strings.Right(tv_Folder.SelectedNode.Name, Cnt - 4)
                    Exit For
                End If
            Next
            ' The moved folder gets its new index as its prefix, and the sibling now just above it
            ' gets that index minus one.
            Dim FolderNo As Int16 = tv_Folder.SelectedNode.Index
            Dim NewFName As String = tv_Folder.SelectedNode.Parent.Name & "\" & FolderNo.ToString("000") & FolderpNo
            System.IO.Directory.Move(tv_Folder.SelectedNode.Name, NewFName)
            tv_Folder.SelectedNode.Name = NewFName

            For Cnt As Short = 1 To CShort(tv_Folder.SelectedNode.Parent.Nodes(FolderNo - 1).Name.Length)
                FolderpNo = Strings.Right(tv_Folder.SelectedNode.Parent.Nodes(FolderNo - 1).Name, Cnt)
                FolderpNo = Strings.Left(FolderpNo, 1)
                If FolderpNo = "\" Then
                    FolderpNo = Microsoft.VisualBasic.Strings.Right(tv_Folder.SelectedNode.Parent.Nodes(FolderNo - 1).Name, Cnt - 4)
                    Exit For
                End If
            Next
            FolderNo = FolderNo - 1
            Dim MinusFName As String = tv_Folder.SelectedNode.Parent.Name & "\" & FolderNo.ToString("000") & FolderpNo
            System.IO.Directory.Move(tv_Folder.SelectedNode.Parent.Nodes(FolderNo).Name, MinusFName)
            tv_Folder.SelectedNode.Parent.Nodes(FolderNo).Name = MinusFName

            ' The tree is rebuilt from disk and the moved folder is reselected by its new path.
            Dim Tmp_G As String = tv_Folder.SelectedNode.Name
            Photodata = False
            tv_folderLoad()
            For Each nd As TreeNode In Me.GetAllNodes(tv_Folder.Nodes)
                If nd.Name = Tmp_G Then
                    tv_Folder.SelectedNode = nd
                    Exit For
                End If
            Next
        End If

        tv_Folder.Focus()
    End Sub

    ''' <summary>
    ''' Narrows only runs of full-width digits, Latin letters, commas and periods. For example,
    ''' "ＡＢ１２" becomes "AB12". Katakana is not matched, so StrConv never narrows kana in folder
    ''' names.
    ''' </summary>
    Private Function WideAlphaNumToNarrow(ByVal inString As String) As String
        Dim widePattern As New Regex("[０-９]+|[ａ-ｚ]+|[Ａ-Ｚ]+|，|．")
        Return widePattern.Replace(inString, New MatchEvaluator(AddressOf ToNarrow))
    End Function
    Private Shared Function ToNarrow(ByVal m As Match) As String
        'Match内の全角アルファベットを半角に変換する 
        Return StrConv(m.ToString(), VbStrConv.Narrow, 0)
    End Function

    ''' <summary>
    ''' The "show all" box switches LV3Change and LV4Change between the parent-filtered query and
    ''' the unfiltered one.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        Call TGV_Change()
    End Sub

    ''' <summary>
    ''' The button and label wording follow the mode, and the refresh switches the candidate list
    ''' between the selected node's children and its own level.
    ''' </summary>
    Private Sub rbF_ADD_CheckedChanged(sender As Object, e As EventArgs) Handles rbF_ADD.CheckedChanged
        If rbF_ADD.Checked = True Then
            lblText.Text = "追加フォルダ名："
            btn_OK.Text = "追加"
        Else
            lblText.Text = "フォルダ名："
            btn_OK.Text = "変更"
        End If

        Call TGV_Change()

    End Sub

    ''' <summary>
    ''' OK is enabled only when there is a name. TxtChange is set on every change, including those
    ''' TGV_Change makes, which is why callers clear it afterwards.
    ''' </summary>
    Private Sub txt_FolderName_TextChanged(sender As Object, e As EventArgs) Handles txt_FolderName.TextChanged
        If txt_FolderName.Text = "" Then
            btn_OK.Enabled = False
        Else
            btn_OK.Enabled = True
        End If
        TxtChange = True

    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree from disk. It adds the root keyed by the XML_Data path, with a title
    ''' built from DN_G and DN_P, then the 未分类 node, then every numbered folder through AddSubNodes.
    ''' While scanning, it records every photo and "D" data number it finds in the PhotoNo and
    ''' SankoNo arrays.
    ''' </summary>
    Private Sub tv_folderLoad()

        Dim XMLPath As String = EnvPath & "\XML_Data"
        Dim StrKubun As String
        Dim Dtmp As String

        tv_Folder.Nodes.Clear()
        ' The root's key is the XML_Data path, so AddSubNodes can use ParentNode.Name as a
        ' directory. The text is replaced below.
        tv_Folder.Nodes.Add(XMLPath, " ")
        'ＸＭＬと書庫の区分によるフォルダ名の違いを修正する
        If DN_G = "工事完成R2.3" Then
            StrKubun = "工事完成図書R2.3"
        ElseIf DN_G = "土木設計R2.3" Then
            StrKubun = "土木設計業務R2.3"
        ElseIf DN_G = "工事完成31.3" Then
            StrKubun = "工事完成図書H31.3"
        ElseIf DN_G = "土木設計31.3" Then
            StrKubun = "土木設計業務H31.3"
        ElseIf DN_G = "工事完成31.3電" Then
            StrKubun = "工事完成図書(電)H31.3"
        ElseIf DN_G = "土木設計31.3電" Then
            StrKubun = "土木設計業務(電)H31.3"
        ElseIf DN_G = "工事完成31.3機" Then
            StrKubun = "工事完成図書(機)H31.3"
        ElseIf DN_G = "土木設計31.3機" Then
            StrKubun = "土木設計業務(機)H31.3"
        ElseIf DN_G = "工事完成28.3" Then
            StrKubun = "工事完成図書H28.3"
        ElseIf DN_G = "土木設計28.3" Then
            StrKubun = "土木設計業務H28.3"
        ElseIf DN_G = "工事完成28.3電" Then
            StrKubun = "工事完成図書(電)H28.3"
        ElseIf DN_G = "土木設計28.3電" Then
            StrKubun = "土木設計業務(電)H28.3"
        ElseIf DN_G = "工事完成28.3機" Then
            StrKubun = "工事完成図書(機)H28.3"
        ElseIf DN_G = "土木設計28.3機" Then
            StrKubun = "土木設計業務(機)H28.3"
        ElseIf DN_G = "工事完成22.9" Then
            StrKubun = "工事完成図書H22.9"
        ElseIf DN_G = "工事完成20.5" Then
            StrKubun = "工事完成図書H20.5"
        ElseIf DN_G = "工事完成22.9電" Then
            StrKubun = "工事完成図書(電)H22.9"
        ElseIf DN_G = "工事完成16.6電" Then
            StrKubun = "工事完成図書(電)H16.6"
        ElseIf DN_G = "工事完成18.3機" Then
            StrKubun = "工事完成図書(機)H18.3"
        ElseIf DN_G = "工事完成24.12機" Then
            StrKubun = "工事完成図書(機)H24.12"
        ElseIf DN_G = "土木設計20.5" Then
            StrKubun = "土木設計業務H20.5"
        ElseIf DN_G = "土木設計22.9電" Then
            StrKubun = "土木設計業務(電)H22.9"
        ElseIf DN_G = "土木設計16.6電" Then
            StrKubun = "土木設計業務(電)H16.6"
        ElseIf DN_G = "土木設計24.12機" Then
            StrKubun = "土木設計業務(機)H24.12"
        Else
            ' Any DN_G value not listed above falls through to this default.
            StrKubun = "土木設計業務(機)H18.3"
        End If

        ' The trailing space means the root text contains a space. TGV_Change therefore takes its
        ' labelled branch and, finding no known label, sets the 編集 title that blocks both adding
        ' and renaming.
        Dtmp = Microsoft.VisualBasic.Strings.Right(DN_P, 4) & " "

        ' When the last four characters of DN_P begin with R they are used as they are. Otherwise
        ' an H is put in front of them.
        If Microsoft.VisualBasic.Strings.Left(Dtmp, 1) = "R" Then
            tv_Folder.Nodes(0).Text = StrKubun & "/デジタル写真管理" & Dtmp
        Else
            tv_Folder.Nodes(0).Text = StrKubun & "/デジタル写真管理H" & Dtmp
        End If

        ' 未分類 has a fixed path without a numeric prefix. AddSubNodes skips it by name so it
        ' appears only once, as the first child of the root.
        Dim FName As String = EnvPath & "\XML_Data\未分類"
        Dim ParentNode As TreeNode
        ParentNode = tv_Folder.Nodes(0)

        Dim SubText As New TreeNode("未分類 ")
        SubText.Name = FName
        ' File numbers are scanned, and the count and bold font applied, only when the folder
        ' holds files directly. An empty 未分類 node stays plain.
        If System.IO.Directory.GetFiles(SubText.Name).Length <> 0 Then
            Dim Dinfo As New DirectoryInfo(SubText.Name)
            Dim fis As IO.FileInfo() = Dinfo.GetFiles()
            Dim fi As IO.FileInfo
            Dim FileNo As Short
            For Each fi In fis
                ' The number starts at the second character of the file name. For example, "x0012"
                ' gives 12, and MaxPhotoNo becomes at least 13. Any other name gives no number.
                If Not Short.TryParse(Mid(IO.Path.GetFileNameWithoutExtension(fi.Name), 2), FileNo) Then Continue For
                ' Grows MaxPhotoNo to one past the highest number seen and keeps PhotoNo's upper
                ' bound at least that large, so the index FileNo is in range. For example, with
                ' MaxPhotoNo 10 and a file number of 12, MaxPhotoNo becomes 13 and PhotoNo is
                ' resized to bound 13.
                If MaxPhotoNo <= FileNo Then
                    MaxPhotoNo = CShort(FileNo + 1)
                    ReDim Preserve PhotoNo(MaxPhotoNo)
                End If
                PhotoNo(FileNo) = True
            Next

            ' Data files in PhotoData whose names start with "D" go through the same scan. A name
            ' of "D0005" marks SankoNo(5) and raises MaxSankoNo to at least 6.
            Dim pDinfo As New DirectoryInfo(SubText.Name & "\PhotoData")
            Dim pfis As IO.FileInfo() = pDinfo.GetFiles()
            Dim pfi As IO.FileInfo
            Dim DataNo As Short
            For Each pfi In pfis
                If Microsoft.VisualBasic.Strings.Left(pfi.Name, 1) = "D" Then
                    If Not Short.TryParse(Mid(IO.Path.GetFileNameWithoutExtension(pfi.Name), 2), DataNo) Then Continue For
                    If MaxSankoNo <= DataNo Then
                        MaxSankoNo = CShort(DataNo + 1)
                        ReDim Preserve SankoNo(MaxSankoNo)
                    End If
                    SankoNo(DataNo) = True
                End If
            Next
            ' Appends the number of files directly in the folder, for example "未分類 (4)".
            ' TGV_Change's trimming and Split remove this count again.
            SubText.Text = SubText.Text & "(" & System.IO.Directory.GetFiles(SubText.Name).Length & ")"
            SubText.NodeFont = New System.Drawing.Font("MS UI Gothic", 9, FontStyle.Bold)  '太字にする
        End If

        ParentNode.Nodes.Add(SubText)
        Call AddSubNodes(ParentNode)

    End Sub


    ''' <summary>
    ''' Builds the numbered folders into the tree, up to ten levels below the root. Folders directly
    ''' under the root become plain category nodes. Each deeper level gets a fixed label through
    ''' AddSubNodes2: 区分, 工種, 種別, 細別, then 予備1 to 予備5. Folders below 予備5 are not shown.
    ''' </summary>
    Private Sub AddSubNodes(ByVal ParentNode As TreeNode)
        '##########################################################################
        '#  機能     :ＸＭＬデータのフォルダ構造を読み込む 
        '##########################################################################
        Dim ChildNode(10) As TreeNode
        Dim SubText As String
        Try
            ' ParentNode.Name is the XML_Data path, so folders directly under the root are read
            ' here.
            Dim foldr As New DirectoryInfo(ParentNode.Name & "\")
            Dim subfolder As DirectoryInfo

            ' Ordinal sorting puts the three-digit prefixes in numeric order, so each node's index
            ' among its siblings equals its prefix, which the move and delete handlers rely on.
            For Each subfolder In foldr.GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                ' Lets the window repaint between folders while a large tree loads.
                Application.DoEvents()
                If subfolder.Name <> "PhotoData" And subfolder.Name <> "未分類" Then
                    ' Category nodes show the folder name without its prefix and no label or
                    ' trailing space. For example, "001工事" appears as "工事", or "工事(3)" when it
                    ' holds files.
                    Dim SubText2 As New TreeNode(Mid(subfolder.Name, 4))
                    SubText2.Name = ParentNode.Name & "\" & subfolder.Name
                    If System.IO.Directory.GetFiles(SubText2.Name).Length <> 0 Then
                        SubText2.Text = SubText2.Text & "(" & System.IO.Directory.GetFiles(SubText2.Name).Length & ")"
                        SubText2.NodeFont = New System.Drawing.Font("MS UI Gothic", 9, FontStyle.Bold)  '太字にする
                    End If
                    ParentNode.Nodes.Add(SubText2)
                    ' ChildNode(k) always holds the node just added at level k, so the next
                    ' level's folders are read from that node's path and added under it.
                    ChildNode(0) = ParentNode.Nodes(ParentNode.Nodes.Count - 1)
                    Dim foldr1 As New DirectoryInfo(ChildNode(0).Name & "\")
                    Dim subfolder1 As DirectoryInfo
                    For Each subfolder1 In foldr1.GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                        If subfolder1.Name <> "PhotoData" Then
                            ' The label depends only on the depth of nesting, so a folder's label
                            ' changes when it is moved to another depth on disk.
                            SubText = "区分："
                            Call AddSubNodes2(SubText, subfolder1, ChildNode(0))
                            ChildNode(1) = ChildNode(0).Nodes(ChildNode(0).Nodes.Count - 1)
                            Dim foldr2 As New DirectoryInfo(ChildNode(1).Name & "\")
                            Dim subfolder2 As DirectoryInfo
                            For Each subfolder2 In foldr2.GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                If subfolder2.Name <> "PhotoData" Then
                                    SubText = "工種："
                                    Call AddSubNodes2(SubText, subfolder2, ChildNode(1))
                                    ChildNode(2) = ChildNode(1).Nodes(ChildNode(1).Nodes.Count - 1)
                                    Dim foldr3 As New DirectoryInfo(ChildNode(2).Name & "\")
                                    Dim subfolder3 As DirectoryInfo
                                    For Each subfolder3 In foldr3.GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                        If subfolder3.Name <> "PhotoData" Then
                                            SubText = "種別："
                                            Call AddSubNodes2(SubText, subfolder3, ChildNode(2))
                                            ChildNode(3) = ChildNode(2).Nodes(ChildNode(2).Nodes.Count - 1)
                                            Dim foldr4 As New DirectoryInfo(ChildNode(3).Name & "\")
                                            Dim subfolder4 As DirectoryInfo
                                            For Each subfolder4 In foldr4.GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                If subfolder4.Name <> "PhotoData" Then
                                                    SubText = "細別："
                                                    Call AddSubNodes2(SubText, subfolder4, ChildNode(3))
                                                    ChildNode(4) = ChildNode(3).Nodes(ChildNode(3).Nodes.Count - 1)
                                                    Dim foldr5 As New DirectoryInfo(ChildNode(4).Name & "\")
                                                    Dim subfolder5 As DirectoryInfo
                                                    For Each subfolder5 In foldr5.GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                        If subfolder5.Name <> "PhotoData" Then
                                                            SubText = "予備1："
                                                            Call AddSubNodes2(SubText, subfolder5, ChildNode(4))
                                                            ChildNode(5) = ChildNode(4).Nodes(ChildNode(4).Nodes.Count - 1)
                                                            Dim foldr6 As New DirectoryInfo(ChildNode(5).Name & "\")
                                                            Dim subfolder6 As DirectoryInfo
                                                            For Each subfolder6 In foldr6.GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                If subfolder6.Name <> "PhotoData" Then
                                                                    SubText = "予備2："
                                                                    Call AddSubNodes2(SubText, subfolder6, ChildNode(5))
                                                                    ChildNode(6) = ChildNode(5).Nodes(ChildNode(5).Nodes.Count - 1)
                                                                    Dim foldr7 As New DirectoryInfo(ChildNode(6).Name & "\")
                                                                    Dim subfolder7 As DirectoryInfo
                                                                    For Each subfolder7 In foldr7.GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                        If subfolder7.Name <> "PhotoData" Then
                                                                            SubText = "予備3："
                                                                            Call AddSubNodes2(SubText, subfolder7, ChildNode(6))
                                                                            ChildNode(7) = ChildNode(6).Nodes(ChildNode(6).Nodes.Count - 1)
                                                                            Dim foldr8 As New DirectoryInfo(ChildNode(7).Name & "\")
                                                                            Dim subfolder8 As DirectoryInfo
                                                                            For Each subfolder8 In foldr8.GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                                If subfolder8.Name <> "PhotoData" Then
                                                                                    SubText = "予備4："
                                                                                    Call AddSubNodes2(SubText, subfolder8, ChildNode(7))
                                                                                    ChildNode(8) = ChildNode(7).Nodes(ChildNode(7).Nodes.Count - 1)
                                                                                    Dim foldr9 As New DirectoryInfo(ChildNode(8).Name & "\")
                                                                                    Dim subfolder9 As DirectoryInfo
                                                                                    ' The deepest level read. Its folders become 予備5
                                                                                    ' nodes, and their subfolders are never listed.
                                                                                    For Each subfolder9 In foldr9.GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                                        If subfolder9.Name <> "PhotoData" Then
                                                                                            SubText = "予備5："
                                                                                            Call AddSubNodes2(SubText, subfolder9, ChildNode(8))
                                                                                        End If
                                                                                    Next subfolder9
                                                                                End If
                                                                            Next subfolder8
                                                                        End If
                                                                    Next subfolder7
                                                                End If
                                                            Next subfolder6
                                                        End If
                                                    Next subfolder5
                                                End If
                                            Next subfolder4
                                        End If
                                    Next subfolder3
                                End If
                            Next subfolder2
                        End If
                    Next subfolder1
                End If
            Next subfolder

        Catch ex As Exception
            ' Any failure stops the whole build with a single message, and the tree keeps the
            ' nodes added so far.
            MsgBox("エラー")
        End Try

    End Sub

    ''' <summary>
    ''' Adds one labelled node for oFolder under P_Node. As tv_folderLoad does for 未分類, it records
    ''' the folder's photo numbers and PhotoData "D" numbers in the shared arrays.
    ''' </summary>
    Private Sub AddSubNodes2(ByVal KB As String, ByVal oFolder As System.IO.DirectoryInfo, ByVal P_Node As TreeNode)
        ' Text is label, name without its three-digit prefix, then a space. For example, "002舗装工"
        ' under a 区分 node becomes "工種：舗装工 ". The trailing space is the end marker that TGV_Change
        ' trims back to.
        Dim SubText As New TreeNode(KB & Mid(oFolder.Name, 4) & " ")
        ' The Name is built from the parent's path, not from oFolder.FullName, so it matches the
        ' paths that FolderADD and the move handlers build.
        SubText.Name = P_Node.Name & "\" & oFolder.Name
        Dim Dinfo As New DirectoryInfo(SubText.Name)
        Dim FileNo As Short
        ' Only folders that directly contain files are scanned, counted and made bold.
        If System.IO.Directory.GetFiles(SubText.Name).Length <> 0 Then
            Dim fis As IO.FileInfo() = Dinfo.GetFiles()
            Dim fi As IO.FileInfo
            For Each fi In fis
                If Not Short.TryParse(Mid(IO.Path.GetFileNameWithoutExtension(fi.Name), 2), FileNo) Then Continue For
                If MaxPhotoNo <= FileNo Then
                    MaxPhotoNo = CShort(FileNo + 1)
                    ReDim Preserve PhotoNo(MaxPhotoNo)
                End If
                PhotoNo(FileNo) = True
            Next
            Dim pDinfo As New DirectoryInfo(SubText.Name & "\PhotoData")
            Dim pfis As IO.FileInfo() = pDinfo.GetFiles()
            Dim pfi As IO.FileInfo
            Dim DataNo As Short
            For Each pfi In pfis
                If Microsoft.VisualBasic.Strings.Left(pfi.Name, 1) = "D" Then
                    If Not Short.TryParse(Mid(IO.Path.GetFileNameWithoutExtension(pfi.Name), 2), DataNo) Then Continue For
                    If MaxSankoNo <= DataNo Then
                        MaxSankoNo = CShort(DataNo + 1)
                        ReDim Preserve SankoNo(MaxSankoNo)
                    End If
                    SankoNo(DataNo) = True
                End If

            Next
            ' Appends the count, for example "工種：舗装工 (12)". The space before the count is what
            ' TGV_Change stops at when trimming.
            SubText.Text = SubText.Text & "(" & System.IO.Directory.GetFiles(SubText.Name).Length & ")"
            SubText.NodeFont = New System.Drawing.Font("MS UI Gothic", 9, FontStyle.Bold)  '太字にする
        End If
        ' Appended last, so the caller's Nodes.Count - 1 lookup finds this node.
        P_Node.Nodes.Add(SubText)
    End Sub

    ''' <summary>
    ''' The hover handlers put a one-line description of each control in lblSt, and the shared
    ''' MouseLeave handlers clear it.
    ''' </summary>
    Private Sub rbF_ADD_MouseEnter(sender As Object, e As EventArgs) Handles rbF_ADD.MouseEnter
        lblSt.Text = "新しいフォルダの追加：現在選択中のフォルダの下に新しいフォルダを追加します。"
    End Sub

    Private Sub rbF_Name_MouseEnter(sender As Object, e As EventArgs) Handles rbF_Name.MouseEnter
        lblSt.Text = "フォルダ名の変更：現在選択中のフォルダの名前を変更します。"
    End Sub
    Private Sub btnFolderDel_MouseEnter(sender As Object, e As EventArgs) Handles btnFolderDel.MouseEnter
        lblSt.Text = "フォルダ削除：現在選択中のフォルダを削除します。"
    End Sub

    Private Sub btnFolderU_MouseEnter(sender As Object, e As EventArgs) Handles btnFolderU.MouseEnter
        lblSt.Text = "フォルダを上に移動する：現在選択中のフォルダを１つ上のフォルダと入れ替えます。"
    End Sub

    Private Sub btnFolderD_MouseEnter(sender As Object, e As EventArgs) Handles btnFolderD.MouseEnter
        lblSt.Text = "フォルダを下に移動する：現在選択中のフォルダを１つ下のフォルダと入れ替えます。"
    End Sub

    Private Sub rbF_ADD_MouseLeave(sender As Object, e As EventArgs) Handles rbF_ADD.MouseLeave, rbF_Name.MouseLeave, btnFolderDel.MouseLeave, btnFolderU.MouseLeave, btnFolderD.MouseLeave
        lblSt.Text = ""
    End Sub

    ''' <summary>
    ''' Expands every node in the tree. Button2 expands only the selected branch and reports when
    ''' nothing is selected.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        tv_Folder.ExpandAll()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            tv_Folder.SelectedNode.ExpandAll()
        Catch ex As Exception
            MsgBox("フォルダが選択されていません", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub Button1_MouseEnter(sender As Object, e As EventArgs) Handles Button1.MouseEnter
        lblSt.Text = "すべてのフォルダを展開する：追加されているすべてのフォルダを展開します。"
    End Sub

    Private Sub Button2_MouseEnter(sender As Object, e As EventArgs) Handles Button2.MouseEnter
        lblSt.Text = "下のフォルダを展開する：選択したフォルダの下に追加されているフォルダを展開します。"

    End Sub

    Private Sub Button2_MouseLeave(sender As Object, e As EventArgs) Handles Button2.MouseLeave, Button1.MouseLeave
        lblSt.Text = ""
    End Sub

    ''' <summary>
    ''' Rewrites or creates the .dta metadata file for the photo at PhotoReN so that it records the
    ''' folder hierarchy read from the photo's current path. For an existing file, only the
    ''' hierarchy section is replaced and the lines before and after it are kept. A new file gets
    ''' the full fixed layout with empty fields and a date taken from an image.
    ''' </summary>
    Private Sub PhotoDataRef(ByVal PhotoReN As String)
        ' Only TMPstr(1), TMPstr(2) and TMPstr(9) to TMPstr(13) are used.
        Dim TMPstr(32) As String
        Dim RefName As String

        'PhotoReN     '＊移動された写真データのフォルダ名・ファイル名

        Dim CntPos As Short
        Dim DirectoryName As String
        Dim MovodrName As String

        ' The metadata file has the photo's base name with a .dta extension and lives in the
        ' PhotoData subfolder next to the photo. Spelt as FolderADD creates it, since Mono's paths
        ' are case-sensitive.
        RefName = IO.Path.GetDirectoryName(PhotoReN) & "\PhotoData" & "\" & IO.Path.GetFileNameWithoutExtension(PhotoReN) & ".dta"

        ' The fields are cleared at the end of every call, so this block runs for each photo and
        ' recomputes the hierarchy from its own path.
        If TmpBunrui & TmpKubun & TmpKousyu & TmpSyubetu & TmpSaibetu & TmpYobi = "" Then
            Dim BunruiArray(10) As String
            Dim ArrayCnt As Short = 0
            Dim PosCnt As Short = 1
            DirectoryName = IO.Path.GetDirectoryName(PhotoReN).Replace("/", "\")
            MovodrName = DirectoryName
            ' Walks the directory path from the right one character at a time. PosCnt counts the
            ' characters since the last backslash, so when a backslash is reached the folder name
            ' is the last PosCnt - 1 characters of MovodrName. The names are collected innermost
            ' first.
            For CntPos = 1 To CShort(PhotoReN.Length)
                If Strings.Right(DirectoryName, 1) = "\" Then
                    ' Reaching XML_Data ends the walk, so only folders below it are recorded.
                    If Strings.Right(MovodrName, PosCnt - 1) = "XML_Data" Then
                        Exit For
                    ElseIf Strings.Right(MovodrName, PosCnt - 1) = "未分類" Then  '2020/10/21 Add
                        ' 未分類 has no numeric prefix, so it is recorded whole and ends the walk.
                        BunruiArray(ArrayCnt) = "未分類"
                        ArrayCnt += 1
                        Exit For
                    Else
                        ' Drops the three-digit prefix. For example, "002舗装工" has PosCnt 7, so
                        ' Right(…, 3) gives "舗装工". MovodrName is then cut to the parent path.
                        BunruiArray(ArrayCnt) = Strings.Right(MovodrName, PosCnt - 4)
                        MovodrName = Strings.Left(MovodrName, MovodrName.Length - PosCnt)
                        PosCnt = 1
                        ArrayCnt += 1
                        DirectoryName = Strings.Left(DirectoryName, DirectoryName.Length - 1)
                    End If
                Else
                    DirectoryName = Strings.Left(DirectoryName, DirectoryName.Length - 1)
                    PosCnt += 1
                End If
            Next
            ' The outermost folder is at the highest index. For a path such as
            ' XML_Data\001工事\000A\001B, the array holds [B, A, 工事], so TmpBunrui is 工事, TmpKubun
            ' is A and TmpKousyu is B. The other fields stay empty.
            ArrayCnt -= 1
            If ArrayCnt <> -1 Then
                ' Each level is taken only while names remain, so a shallow path leaves the deeper
                ' fields empty.
                TmpBunrui = BunruiArray(ArrayCnt)
                ArrayCnt -= 1
            End If
            If ArrayCnt <> -1 Then
                TmpKubun = BunruiArray(ArrayCnt)
                ArrayCnt -= 1
            End If
            If ArrayCnt <> -1 Then
                TmpKousyu = BunruiArray(ArrayCnt)
                ArrayCnt -= 1
            End If
            If ArrayCnt <> -1 Then
                TmpSyubetu = BunruiArray(ArrayCnt)
                ArrayCnt -= 1
            End If
            If ArrayCnt <> -1 Then
                TmpSaibetu = BunruiArray(ArrayCnt)
                ArrayCnt -= 1
            End If
            ' Any folders below 細別 go into TmpYobi from outer to inner, one per line, each
            ' followed by CrLf.
            If ArrayCnt <> -1 Then
                For CntBunrui As Short = ArrayCnt To 0 Step -1
                    TmpYobi = TmpYobi & (BunruiArray(CntBunrui) & ControlChars.CrLf) '2020/10/21 ControlChars.CrLf
                Next
            End If

        End If

        ' Existing files keep their first three lines and everything after the spare-level marker.
        ' Only the hierarchy lines between them are replaced.
        If File.Exists(RefName) Then
            '既存ファイル　ファイルを読み込み、関連する情報を挿入する
            Dim TmpData As String
            Dim RefData As Short
            RefData = FreeFile()
            ' FreeFile gives an unused file number, and the file is read line by line with
            ' LineInput.
            FileOpen(RefData, RefName, OpenMode.Input)
            Dim CntI As Short = 1
            Do
                TMPstr(1) = TMPstr(1) & LineInput(RefData) & ControlChars.CrLf
                CntI += 1
            Loop Until CntI > 2
            TMPstr(1) = TMPstr(1) & LineInput(RefData)
            CntI = 1
            Do
                TmpData = (LineInput(RefData))
                CntI += 1
            Loop Until CntI > 5
            TmpData = (LineInput(RefData))
            If TmpData <> "予備ここまで" Then
                TMPstr(9) = TmpData
                TmpData = (LineInput(RefData))
                If TmpData <> "予備ここまで" Then
                    TMPstr(10) = TmpData
                    TmpData = (LineInput(RefData))
                    If TmpData <> "予備ここまで" Then
                        TMPstr(11) = TmpData
                        TmpData = (LineInput(RefData))
                        If TmpData <> "予備ここまで" Then
                            TMPstr(12) = TmpData
                            TmpData = (LineInput(RefData))
                            If TmpData <> "予備ここまで" Then
                                TMPstr(13) = TmpData
                                TmpData = (LineInput(RefData))
                                If TmpData <> "予備ここまで" Then
                                    TmpData = (LineInput(RefData))
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            TmpData = ""
            ' The rest of the file is kept up to and including the 施工予備3ここまで marker. A file
            ' without that marker makes LineInput fail at the end of the file.
            Do
                TmpData = LineInput(RefData)
                If TmpData = "施工予備3ここまで" Then
                    Exit Do
                End If
                TMPstr(2) = TMPstr(2) & TmpData & ControlChars.CrLf
            Loop Until TmpData = "施工予備3ここまで"
            TMPstr(2) = TMPstr(2) & "施工予備3ここまで"
            FileClose(RefData)
            Dim Photo_dta As Short
            Photo_dta = FreeFile()
            ' The same path as RefName. Opening it for output truncates the file before the
            ' preserved blocks are written back around the new hierarchy.
            FileOpen(Photo_dta, IO.Path.GetDirectoryName(PhotoReN) & "\PhotoData" & "\" & IO.Path.GetFileNameWithoutExtension(PhotoReN) & ".dta", OpenMode.Output)
            PrintLine(Photo_dta, TMPstr(1))
            PrintLine(Photo_dta, TmpBunrui)
            PrintLine(Photo_dta, TmpKubun)
            PrintLine(Photo_dta, TmpKousyu)
            PrintLine(Photo_dta, TmpSyubetu)
            PrintLine(Photo_dta, TmpSaibetu)
            PrintLine(Photo_dta, TmpYobi)
            PrintLine(Photo_dta, "予備ここまで")
            PrintLine(Photo_dta, TMPstr(2))
            FileClose(Photo_dta)
        Else
            Dim Photo_dta As Short
            Photo_dta = FreeFile()
            FileOpen(Photo_dta, IO.Path.GetDirectoryName(PhotoReN) & "\PhotoData" & "\" & IO.Path.GetFileNameWithoutExtension(PhotoReN) & ".dta", OpenMode.Output)
            ' The photo number is read from characters 2 to 8 of the file name. For example,
            ' "x0000012.JPG" gives 12. A name whose characters in those positions are not digits
            ' makes Integer.Parse throw.
            PrintLine(Photo_dta, Integer.Parse(Mid(Microsoft.VisualBasic.Strings.Left(IO.Path.GetFileName(PhotoReN), 8), 2)))
            PrintLine(Photo_dta, IO.Path.GetFileName(PhotoReN))
            ' The third line is a display name built from the same number padded to four digits,
            ' for example "写真0012.JPG".
            PrintLine(Photo_dta, "写真" & Integer.Parse(Mid(Microsoft.VisualBasic.Strings.Left(IO.Path.GetFileName(PhotoReN), 8), 2)).ToString("0000") & ".JPG")
            PrintLine(Photo_dta, TmpBunrui)
            PrintLine(Photo_dta, TmpKubun)
            PrintLine(Photo_dta, TmpKousyu)
            PrintLine(Photo_dta, TmpSyubetu)
            PrintLine(Photo_dta, TmpSaibetu)
            PrintLine(Photo_dta, TmpYobi)
            PrintLine(Photo_dta, "予備ここまで")
            PrintLine(Photo_dta, "") '施工管理
            PrintLine(Photo_dta, "") '施工管理
            '#############################################################################################################################
            ''20180511追加
            Dim bmp As New Bitmap(IO.Path.GetFullPath(PreviewPath))
            Dim pi As System.Drawing.Imaging.PropertyItem
            ' This date is written when no usable date is found.
            Dim DT As New DateTime(2001, 1, 1)
            ''DateTimeの書式で変換する
            For Each pi In bmp.PropertyItems
                ' Only the property item with this id and type is read, and its bytes are decoded
                ' as ASCII text.
                If pi.Id = 36867 And pi.Type = 2 Then
                    Dim strDate As String = System.Text.Encoding.ASCII.GetString(pi.Value)
                    strDate = strDate.Trim(ControlChars.NullChar) '[\0]を取り除く
                    ' Dates with a year of "0000" are skipped. The text is parsed with the fixed
                    ' "yyyy:MM:dd HH:mm:ss" layout, and a value that does not parse leaves the
                    ' default date.
                    If Microsoft.VisualBasic.Strings.Left(strDate.ToString, 4) <> "0000" Then
                        Dim ParsedDT As DateTime
                        If DateTime.TryParseExact(strDate, "yyyy:MM:dd HH:mm:ss", Nothing, Globalization.DateTimeStyles.None, ParsedDT) Then
                            DT = ParsedDT
                        End If
                    End If
                End If
            Next
            ' Disposing the bitmap releases the image file it was opened from.
            bmp.Dispose()
            ' The date is written as yyyy-MM-dd. With no usable date this gives "2001-01-01".
            PrintLine(Photo_dta, DT.Year.ToString("0000") & "-" & DT.Month.ToString("00") & "-" & DT.Day.ToString("00"))
            '#############################################################################################################################
            PrintLine(Photo_dta, "") '写真説明
            ' The rest of the new file is the fixed layout of empty fields and section markers. It
            ' ends with 施工予備3ここまで, which the existing-file branch reads up to on later rewrites.
            PrintLine(Photo_dta, "施工管理ここまで")

            PrintLine(Photo_dta, "") '請負者名
            PrintLine(Photo_dta, "請負ここまで")
            PrintLine(Photo_dta, "0") '請負王隣
            PrintLine(Photo_dta, "0") '請負王隣
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "施工予備1ここまで")
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "施工予備2ここまで")
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "")
            PrintLine(Photo_dta, "施工予備3ここまで")
            FileClose(Photo_dta)

        End If
        ' Clearing the fields makes the next call derive the hierarchy from its own photo's path.
        TmpBunrui = ""
        TmpKubun = ""
        TmpKousyu = ""
        TmpSyubetu = ""
        TmpSaibetu = ""
        TmpYobi = ""
    End Sub

End Class
