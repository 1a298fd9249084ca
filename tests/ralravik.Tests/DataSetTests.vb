Imports System.Data
Imports System.Linq
Imports ralravik
Imports ralravik.sekisan_H20DS_dtaTableAdapters

' 参照画面の呼び方そのままで TableAdapter を呼び、ビルドが作る bin/sekisan_H20.dta から行が出ることを確かめる
Public Class DataSetTests

    Private ReadOnly ds As New sekisan_H20DS_dta

    Public Sub New()
        AppDomain.CurrentDomain.SetData("DataDirectory", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "bin")))
    End Sub

    Private Shared Function Col(t As DataTable, c As String) As String
        Return String.Join(",", t.Rows.Cast(Of DataRow).Select(Function(r) r(c).ToString()))
    End Function

    <Fact>
    Public Sub FolderAddLevelLists()
        Dim a As New 積算テーブルTableAdapter, t = ds.積算テーブル
        a.Fill(t)
        Call New 区分テーブルTableAdapter().Fill(ds.区分テーブル)
        Assert.Equal("道路改良,河川改修,橋梁上部", Col(ds.区分テーブル, "区分"))
        a.LV3_ALL(t, "道路土工", "[ア-ン]%")
        Assert.Equal("掘削工,路体盛土工", Col(t, "種別（レベル３）"))
        a.LV4_ALL(t, "掘削工", "[ア-ン]%")
        Assert.Equal("掘削,法面整形", Col(t, "細別（レベル４）"))
        a.LV4_ALL(t, "非表示", "[ア-ン]%")
        Assert.Equal(0, t.Count)
    End Sub

    <Fact>
    Public Sub FolderAddKanaButtonsNarrowTheList()
        Dim a As New 積算テーブルTableAdapter, t = ds.積算テーブル
        a.LV2_ALL(t, "[ア-ン]%")
        Assert.Equal("護岸工,道路土工,擁壁工", Col(t, "工種（レベル２）"))
        a.LV2_ALL(t, "[タ-ド]%")
        Assert.Equal("道路土工", Col(t, "工種（レベル２）"))
        a.LV2_ALL(t, "[カ-ゴ]%")
        Assert.Equal("護岸工", Col(t, "工種（レベル２）"))
        a.LV4_ALL2(t, "[ナ-ノ]%")
        Assert.Equal("法面整形", Col(t, "細別（レベル４）"))
    End Sub

    <Fact>
    Public Sub KousyuKouhou()
        Call New 工種TableAdapter().Kousyu(ds.工種)
        Assert.Equal("土工,コンクリート工", Col(ds.工種, "工種"))
        Call New 工法TableAdapter().Kouhou(ds.工法, ds.工種(0).工種ID)
        Assert.Equal("機械掘削,人力掘削", Col(ds.工法, "工法"))
    End Sub

    <Fact>
    Public Sub AddressCodes()
        Call New 地域コード1TableAdapter().Fill(ds.地域コード1)
        Assert.Equal("東京都,大阪府", Col(ds.地域コード1, "都道府県"))
        Call New 地域コード2TableAdapter().Todou(ds.地域コード2, ds.地域コード1(0).コード)
        Assert.Equal("13101,13102", Col(ds.地域コード2, "地域コード"))
    End Sub

    <Fact>
    Public Sub SuikeiRosen()
        Dim n As New 水系路線名称TableAdapter
        Call New 水系_区分TableAdapter().Fill(ds._水系_区分)
        Assert.Equal("水系,路線", Col(ds._水系_区分, "区分"))
        Call New 水系_種別TableAdapter().Sui_syubetu(ds._水系_種別, "1")
        Assert.Equal("一級水系,二級水系", Col(ds._水系_種別, "種別"))
        n.Sui_Name(ds.水系路線名称, "1", "01")
        Assert.Equal("利根川,荒川", Col(ds.水系路線名称, "水系・路線名"))
        n.Sui_Name(ds.水系路線名称, "未選択", "未選択")
        Assert.Equal(0, ds.水系路線名称.Count)
    End Sub

    <Fact>
    Public Sub HacchuKikanBothFamilies()
        Call New 発注_大TableAdapter().Fill(ds._発注_大)
        Call New 発注_中TableAdapter().H_Chu(ds._発注_中, "1")
        Call New 発注_小TableAdapter().H_Sho(ds._発注_小, "1", "01")
        Call New 発注機関コードTableAdapter().H_sai(ds.発注機関コード, "1", "01", "01")
        Assert.Equal("国,都道府県", Col(ds._発注_大, "大分類"))
        Assert.Equal("国土交通省/地方整備局", Col(ds._発注_中, "中分類") & "/" & Col(ds._発注_小, "小分類"))
        Assert.Equal("関東地方整備局,近畿地方整備局", Col(ds.発注機関コード, "細分類"))
        Call New 発注_大TTableAdapter().Fill(ds._発注_大T)
        Call New 発注_中TTableAdapter().H_Chu(ds._発注_中T, "2")
        Call New 発注_小TTableAdapter().H_Sho(ds._発注_小T, "2", "13")
        Call New 発注機関コードTTableAdapter().H_Sai(ds.発注機関コードT, "2", "13", "01")
        Assert.Equal("国,都道府県", Col(ds._発注_大T, "大分類"))
        Assert.Equal("東京都/建設局", Col(ds._発注_中T, "中分類") & "/" & Col(ds._発注_小T, "小分類"))
        Assert.Equal("2130101", Col(ds.発注機関コードT, "コード"))
    End Sub

    <Fact>
    Public Sub GyoumuBunyaCode()
        Call New 業務コード1_部門TableAdapter().Fill(ds._業務コード1_部門)
        Call New 業務コード2_詳細部門TableAdapter().Gyoumu2(ds._業務コード2_詳細部門, "1")
        Call New 業務コード3_業務段階TableAdapter().Gyoumu3(ds._業務コード3_業務段階, "1", "1")
        Call New 業務コード4_業務内容TableAdapter().Gyoumu4(ds._業務コード4_業務内容, "1", "1", "1")
        Call New 業務分野コードTableAdapter().Gyoumu5(ds.業務分野コード, "1", "1", "1", "1")
        Assert.Equal("河川,道路", Col(ds._業務コード1_部門, "部門"))
        Assert.Equal("河川・砂防/計画,設計/河川計画", Col(ds._業務コード2_詳細部門, "詳細部門") & "/" & Col(ds._業務コード3_業務段階, "業務段階") & "/" & Col(ds._業務コード4_業務内容, "業務内容"))
        Assert.Equal("一級河川,二級河川", Col(ds.業務分野コード, "業務対象"))
    End Sub

    <Fact>
    Public Sub GyoumuKeyword()
        Call New 業務キー_分類TableAdapter().Fill(ds._業務キー_分類)
        Assert.Equal("設計,調査", Col(ds._業務キー_分類, "分類"))
        Call New 業務キーワードTableAdapter().Gyoumu_K(ds.業務キーワード, ds._業務キー_分類(0).分類)
        Assert.Equal("道路設計,橋梁設計", Col(ds.業務キーワード, "キーワード"))
    End Sub

End Class
