-- sekisan_H20.dta: the SQLite file the TableAdapters (sekisan_H20DS_dta.TableAdapters.Designer.vb) read.
-- The build turns this script into bin/sekisan_H20.dta (sqlite3). Sample rows only.
-- ふりがな columns hold full-width katakana: the kana buttons of FrmFolderADD filter them with GLOB '[ア-オ]*' etc.
-- No row may hold "未選択" or "非表示": the forms pass them as keys that match nothing.
-- base tables (names/columns exactly as the DataTables' TableName/ColumnName)
CREATE TABLE 区分テーブル (ID INTEGER PRIMARY KEY AUTOINCREMENT, 区分 VARCHAR(255), 区分ふりがな VARCHAR(255));
CREATE TABLE 積算テーブル (ID INTEGER PRIMARY KEY AUTOINCREMENT, レベル０ VARCHAR(255),
  "工事区分（レベル１）" VARCHAR(255), 工事区分ふりがな VARCHAR(255),
  "工種（レベル２）" VARCHAR(255), 工種ふりがな VARCHAR(255),
  "種別（レベル３）" VARCHAR(255), 種別ふりがな VARCHAR(255),
  "細別（レベル４）" VARCHAR(255), 細別ふりがな VARCHAR(255));
CREATE TABLE 工種 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 工種ID VARCHAR(255), 工種 VARCHAR(50));
CREATE TABLE 工法 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 工種ID VARCHAR(255), 工種 VARCHAR(50), コード VARCHAR(255), 工法 VARCHAR(255));
CREATE TABLE 地域コード1 (ID INTEGER PRIMARY KEY AUTOINCREMENT, コード VARCHAR(255), 都道府県 VARCHAR(255));
CREATE TABLE 地域コード2 (ID INTEGER PRIMARY KEY AUTOINCREMENT, 都道府県コード VARCHAR(255), 地域コード VARCHAR(255), 市区町村 VARCHAR(255));
CREATE TABLE 発注機関コード (コード VARCHAR(50), 大コード VARCHAR(50), 大分類 VARCHAR(50), 中コード VARCHAR(50), 中分類 VARCHAR(50),
  小コード VARCHAR(50), 小分類 VARCHAR(50), 細コード VARCHAR(50), 細分類 VARCHAR(50), 表示名 VARCHAR(50));
CREATE TABLE 発注機関コードT (コード VARCHAR(50), 大コード VARCHAR(50), 大分類 VARCHAR(50), 中コード VARCHAR(50), 小コード VARCHAR(50),
  細コード VARCHAR(50), 細分類 VARCHAR(50), 表示名 VARCHAR(50), 小分類 VARCHAR(50), 中分類 VARCHAR(50));
CREATE TABLE 業務キーワード (ID INTEGER PRIMARY KEY AUTOINCREMENT, 分類 VARCHAR(50), キーワード VARCHAR(50), 分類コード VARCHAR(255));
CREATE TABLE 業務分野コード (ID INTEGER PRIMARY KEY AUTOINCREMENT, 部門コード VARCHAR(50), 部門 VARCHAR(50), 詳細部門コード VARCHAR(50), 詳細部門 VARCHAR(50),
  業務段階コード VARCHAR(50), 業務段階 VARCHAR(50), 業務内容コード VARCHAR(50), 業務内容 VARCHAR(50), 業務対象コード VARCHAR(50), 業務対象 VARCHAR(50));
CREATE TABLE 水系路線名称 (ID INTEGER PRIMARY KEY AUTOINCREMENT, コード1 VARCHAR(255), 区分 VARCHAR(255), コード2 VARCHAR(255), 種別 VARCHAR(255),
  コード3 VARCHAR(255), "水系・路線名" VARCHAR(255));
-- the 13 key-less DataTables: DISTINCT projections of the base tables (could equally be plain tables with the same columns)
CREATE VIEW "発注-大"  AS SELECT DISTINCT 大コード, 大分類 FROM 発注機関コード;
CREATE VIEW "発注-中"  AS SELECT DISTINCT 大コード, 大分類, 中コード, 中分類 FROM 発注機関コード;
CREATE VIEW "発注-小"  AS SELECT DISTINCT 大コード, 大分類, 中コード, 中分類, 小コード, 小分類 FROM 発注機関コード;
CREATE VIEW "発注-大T" AS SELECT DISTINCT 大コード, 大分類 FROM 発注機関コードT;
CREATE VIEW "発注-中T" AS SELECT DISTINCT 大コード, 大分類, 中コード, 中分類 FROM 発注機関コードT;
CREATE VIEW "発注-小T" AS SELECT DISTINCT 大コード, 大分類, 中コード, 中分類, 小コード, 小分類 FROM 発注機関コードT;
CREATE VIEW "水系－区分" AS SELECT DISTINCT コード1, 区分 FROM 水系路線名称;
CREATE VIEW "水系－種別" AS SELECT DISTINCT コード1, コード2, 種別 FROM 水系路線名称;
CREATE VIEW "業務キー-分類" AS SELECT DISTINCT 分類コード, 分類 FROM 業務キーワード;
CREATE VIEW "業務コード1-部門" AS SELECT DISTINCT 部門コード, 部門 FROM 業務分野コード;
CREATE VIEW "業務コード2-詳細部門" AS SELECT DISTINCT 部門コード, 詳細部門コード, 詳細部門 FROM 業務分野コード;
CREATE VIEW "業務コード3-業務段階" AS SELECT DISTINCT 部門コード, 詳細部門コード, 業務段階コード, 業務段階 FROM 業務分野コード;
CREATE VIEW "業務コード4-業務内容" AS SELECT DISTINCT 部門コード, 詳細部門コード, 業務段階コード, 業務内容コード, 業務内容 FROM 業務分野コード;

-- sample rows
INSERT INTO 区分テーブル (区分, 区分ふりがな) VALUES ('道路改良','ドウロカイリョウ'),('河川改修','カセンカイシュウ'),('橋梁上部','キョウリョウジョウブ');
INSERT INTO 積算テーブル (レベル０,"工事区分（レベル１）",工事区分ふりがな,"工種（レベル２）",工種ふりがな,"種別（レベル３）",種別ふりがな,"細別（レベル４）",細別ふりがな) VALUES
 ('工事','道路改良','ドウロカイリョウ','道路土工','ドウロドコウ','掘削工','クッサクコウ','掘削','クッサク'),
 ('工事','道路改良','ドウロカイリョウ','道路土工','ドウロドコウ','掘削工','クッサクコウ','法面整形','ノリメンセイケイ'),
 ('工事','道路改良','ドウロカイリョウ','道路土工','ドウロドコウ','路体盛土工','ロタイモリドコウ','路体盛土','ロタイモリド'),
 ('工事','道路改良','ドウロカイリョウ','擁壁工','ヨウヘキコウ','場所打擁壁工','バショウチヨウヘキコウ','場所打擁壁','バショウチヨウヘキ'),
 ('工事','河川改修','カセンカイシュウ','護岸工','ゴガンコウ','法覆護岸工','ノリオオイゴガンコウ','コンクリートブロック','コンクリートブロック');
INSERT INTO 工種 (工種ID, 工種) VALUES ('01','土工'),('02','コンクリート工');
INSERT INTO 工法 (工種ID, 工種, コード, 工法) VALUES ('01','土工','01','機械掘削'),('01','土工','02','人力掘削'),('02','コンクリート工','01','現場打ち');
INSERT INTO 地域コード1 (コード, 都道府県) VALUES ('13','東京都'),('27','大阪府');
INSERT INTO 地域コード2 (都道府県コード, 地域コード, 市区町村) VALUES ('13','13101','千代田区'),('13','13102','中央区'),('27','27100','大阪市');
INSERT INTO 発注機関コード (コード,大コード,大分類,中コード,中分類,小コード,小分類,細コード,細分類,表示名) VALUES
 ('1010101','1','国','01','国土交通省','01','地方整備局','01','関東地方整備局','関東地整'),
 ('1010102','1','国','01','国土交通省','01','地方整備局','02','近畿地方整備局','近畿地整'),
 ('2130101','2','都道府県','13','東京都','01','建設局','01','第一建設事務所','東京都第一建');
INSERT INTO 発注機関コードT (コード,大コード,大分類,中コード,小コード,細コード,細分類,表示名,小分類,中分類) VALUES
 ('1010101','1','国','01','01','01','関東地方整備局','関東地整','地方整備局','国土交通省'),
 ('2130101','2','都道府県','13','01','01','第一建設事務所','東京都第一建','建設局','東京都');
INSERT INTO 業務キーワード (分類, キーワード, 分類コード) VALUES ('設計','道路設計','01'),('設計','橋梁設計','01'),('調査','地質調査','02');
INSERT INTO 業務分野コード (部門コード,部門,詳細部門コード,詳細部門,業務段階コード,業務段階,業務内容コード,業務内容,業務対象コード,業務対象) VALUES
 ('1','河川','1','河川・砂防','1','計画','1','河川計画','1','一級河川'),
 ('1','河川','1','河川・砂防','1','計画','1','河川計画','2','二級河川'),
 ('1','河川','1','河川・砂防','2','設計','1','護岸設計','1','一級河川'),
 ('2','道路','1','道路','2','設計','1','道路詳細設計','1','国道');
INSERT INTO 水系路線名称 (コード1,区分,コード2,種別,コード3,"水系・路線名") VALUES
 ('1','水系','01','一級水系','001','利根川'),('1','水系','01','一級水系','002','荒川'),('1','水系','02','二級水系','001','境川'),
 ('2','路線','01','国道','001','国道1号'),('2','路線','02','県道','001','県道1号');
