Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.dtpStDate = New System.Windows.Forms.DateTimePicker()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_NewFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_NewSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_BSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_PDFSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_DenH = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_DenC = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_DenS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_CoverP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_IndexP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_MainP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_End = New System.Windows.Forms.ToolStripMenuItem()
        Me.ツールTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Setup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_AutoNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_TextC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_BuCall = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bu_Name1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bu_Name2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bu_Name3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bu_Name4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bu_Name5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Komatta = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_Regist = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TolNewFile = New System.Windows.Forms.ToolStripButton()
        Me.TolOpen = New System.Windows.Forms.ToolStripButton()
        Me.TolSave = New System.Windows.Forms.ToolStripButton()
        Me.TolPDFSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TolE_c = New System.Windows.Forms.ToolStripButton()
        Me.TolE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.TolCoverP = New System.Windows.Forms.ToolStripButton()
        Me.TolIndexP = New System.Windows.Forms.ToolStripButton()
        Me.TolMainP = New System.Windows.Forms.ToolStripButton()
        Me.TolPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TolSetup = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TolAutoNo = New System.Windows.Forms.ToolStripButton()
        Me.TolTextLay = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnToppage = New System.Windows.Forms.ToolStripButton()
        Me.BtnBack10 = New System.Windows.Forms.ToolStripButton()
        Me.BtnBackPage = New System.Windows.Forms.ToolStripButton()
        Me.BtnNextpage = New System.Windows.Forms.ToolStripButton()
        Me.BtnNext10 = New System.Windows.Forms.ToolStripButton()
        Me.BtnLastpage = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TolScreen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmbFont = New System.Windows.Forms.ToolStripComboBox()
        Me.cmbSize = New System.Windows.Forms.ToolStripComboBox()
        Me.cmbStyle = New System.Windows.Forms.ToolStripComboBox()
        Me.ColorBox = New System.Windows.Forms.ToolStripLabel()
        Me.PctPhoto1 = New System.Windows.Forms.PictureBox()
        Me.Bar = New System.Windows.Forms.StatusStrip()
        Me.ProBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PctPhoto2 = New System.Windows.Forms.PictureBox()
        Me.PctPhoto3 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnView1 = New System.Windows.Forms.Button()
        Me.BtnDel1 = New System.Windows.Forms.Button()
        Me.BtnTurn1 = New System.Windows.Forms.Button()
        Me.BtnText1 = New System.Windows.Forms.Button()
        Me.TabCon = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.L_Nengo3 = New System.Windows.Forms.Label()
        Me.L_Nengo2 = New System.Windows.Forms.Label()
        Me.L_Shun = New System.Windows.Forms.Label()
        Me.L_Chaku = New System.Windows.Forms.Label()
        Me.L_Nendo = New System.Windows.Forms.Label()
        Me.L_Nengo1 = New System.Windows.Forms.Label()
        Me.L_Sekou = New System.Windows.Forms.Label()
        Me.TxtCom = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtCoName = New System.Windows.Forms.TextBox()
        Me.TxtDate2 = New System.Windows.Forms.TextBox()
        Me.TxtMonth2 = New System.Windows.Forms.TextBox()
        Me.TxtYear2 = New System.Windows.Forms.TextBox()
        Me.TxtDate1 = New System.Windows.Forms.TextBox()
        Me.TxtMonth1 = New System.Windows.Forms.TextBox()
        Me.TxtYear1 = New System.Windows.Forms.TextBox()
        Me.TxtAddress = New System.Windows.Forms.TextBox()
        Me.TxtPlace = New System.Windows.Forms.TextBox()
        Me.TxtTitle = New System.Windows.Forms.TextBox()
        Me.TxtKou = New System.Windows.Forms.TextBox()
        Me.TxtNoYear = New System.Windows.Forms.TextBox()
        Me.L_Kouki = New System.Windows.Forms.Label()
        Me.L_KouAdd = New System.Windows.Forms.Label()
        Me.L_KouKasyo = New System.Windows.Forms.Label()
        Me.L_KouName = New System.Windows.Forms.Label()
        Me.L_KouNo = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.gbSizeB = New System.Windows.Forms.GroupBox()
        Me.RdoImageBL = New System.Windows.Forms.RadioButton()
        Me.RdoImageBM = New System.Windows.Forms.RadioButton()
        Me.RdoImageBS = New System.Windows.Forms.RadioButton()
        Me.pnlBoard = New System.Windows.Forms.Panel()
        Me.btnPhotoB = New System.Windows.Forms.RadioButton()
        Me.btnPhoto = New System.Windows.Forms.RadioButton()
        Me.lbl_Renkei = New System.Windows.Forms.Label()
        Me.BtnKanri = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RdoImageL = New System.Windows.Forms.RadioButton()
        Me.RdoImageM = New System.Windows.Forms.RadioButton()
        Me.RdoImageS = New System.Windows.Forms.RadioButton()
        Me.RdoImageN = New System.Windows.Forms.RadioButton()
        Me.BtnPreview = New System.Windows.Forms.Button()
        Me.BtnImage3 = New System.Windows.Forms.Button()
        Me.BtnImage2 = New System.Windows.Forms.Button()
        Me.BtnImage1 = New System.Windows.Forms.Button()
        Me.BtnFolder = New System.Windows.Forms.Button()
        Me.TxtImage = New System.Windows.Forms.Label()
        Me.LstFile = New System.Windows.Forms.ListView()
        Me.CtxFilelist = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.イメージ１へ貼付ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.イメージ２へ貼付ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.イメージ３へ貼付ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.拡大表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImgView = New System.Windows.Forms.ImageList(Me.components)
        Me.TxtFilePath = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtStartPage = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.RdbPrintYes = New System.Windows.Forms.RadioButton()
        Me.RdbPrintNo = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNengo2 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lblD_Nengo = New System.Windows.Forms.Label()
        Me.lblD_Sekou = New System.Windows.Forms.Label()
        Me.lblD_Shun = New System.Windows.Forms.Label()
        Me.lblD_Chaku = New System.Windows.Forms.Label()
        Me.lblD_Kouki = New System.Windows.Forms.Label()
        Me.lblD_KouAdd = New System.Windows.Forms.Label()
        Me.lblD_KouKasyo = New System.Windows.Forms.Label()
        Me.lblD_KouName = New System.Windows.Forms.Label()
        Me.lblD_KouNo = New System.Windows.Forms.Label()
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.txtNengo1 = New System.Windows.Forms.TextBox()
        Me.txtNengo = New System.Windows.Forms.TextBox()
        Me.txtSekou = New System.Windows.Forms.TextBox()
        Me.txtShun = New System.Windows.Forms.TextBox()
        Me.txtChaku = New System.Windows.Forms.TextBox()
        Me.txtKouki = New System.Windows.Forms.TextBox()
        Me.txtKouAdd = New System.Windows.Forms.TextBox()
        Me.txtKouKasyo = New System.Windows.Forms.TextBox()
        Me.txtKouName = New System.Windows.Forms.TextBox()
        Me.txtNendo = New System.Windows.Forms.TextBox()
        Me.txtKouNo = New System.Windows.Forms.TextBox()
        Me.txtTitle2 = New System.Windows.Forms.TextBox()
        Me.lblD_Title = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.LblPage = New System.Windows.Forms.Label()
        Me.TrackBar = New System.Windows.Forms.TrackBar()
        Me.BtnLast = New System.Windows.Forms.Button()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.BtnTop = New System.Windows.Forms.Button()
        Me.BtnPageDel = New System.Windows.Forms.Button()
        Me.BtnLayout = New System.Windows.Forms.Button()
        Me.BtnText2 = New System.Windows.Forms.Button()
        Me.BtnTurn2 = New System.Windows.Forms.Button()
        Me.BtnDel2 = New System.Windows.Forms.Button()
        Me.BtnView2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnText3 = New System.Windows.Forms.Button()
        Me.BtnTurn3 = New System.Windows.Forms.Button()
        Me.BtnDel3 = New System.Windows.Forms.Button()
        Me.BtnView3 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PctMame1 = New System.Windows.Forms.PictureBox()
        Me.PctMame2 = New System.Windows.Forms.PictureBox()
        Me.PctMame3 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPTChange1 = New System.Windows.Forms.Button()
        Me.btnDown1 = New System.Windows.Forms.Button()
        Me.btnUP1 = New System.Windows.Forms.Button()
        Me.Screen = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnPTChange2 = New System.Windows.Forms.Button()
        Me.btnDown2 = New System.Windows.Forms.Button()
        Me.btnUP2 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnPTChange3 = New System.Windows.Forms.Button()
        Me.btnDown3 = New System.Windows.Forms.Button()
        Me.btnUP3 = New System.Windows.Forms.Button()
        Me.lblPhotoName3 = New System.Windows.Forms.Label()
        Me.FolderBr = New System.Windows.Forms.FolderBrowserDialog()
        Me.LblText = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PrtCoverPage = New System.Drawing.Printing.PrintDocument()
        Me.PrtDocPage = New System.Drawing.Printing.PrintDocument()
        Me.PrtPreviewCover = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrtPreviewDoc = New System.Windows.Forms.PrintPreviewDialog()
        Me.lblPhotoName1 = New System.Windows.Forms.Label()
        Me.lblPhotoName2 = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.RTxtBoxR1 = New System.Windows.Forms.RichTextBox()
        Me.MenuText = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.単語１ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.単語２ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTan24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuText1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuText2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuLine = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuG5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuG6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuG7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuG8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuMame = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMameYes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMameNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuMTurn = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuM0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuM90R = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuM90L = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuM180 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuFontStyle = New System.Windows.Forms.ToolStripMenuItem()
        Me.RTxtPhotoTitleR1 = New System.Windows.Forms.RichTextBox()
        Me.RTxtBoxR2 = New System.Windows.Forms.RichTextBox()
        Me.RTxtBoxR3 = New System.Windows.Forms.RichTextBox()
        Me.RTxtPhotoTitleR2 = New System.Windows.Forms.RichTextBox()
        Me.RTxtPhotoTitleR3 = New System.Windows.Forms.RichTextBox()
        Me.RTxtTemp = New System.Windows.Forms.RichTextBox()
        Me.RTxtWord = New System.Windows.Forms.RichTextBox()
        Me.RTxtPhotoTitle = New System.Windows.Forms.RichTextBox()
        Me.PrtIndexPage = New System.Drawing.Printing.PrintDocument()
        Me.PrtPreviewIndex = New System.Windows.Forms.PrintPreviewDialog()
        Me.TxtTmp2 = New System.Windows.Forms.TextBox()
        Me.TabMain = New System.Windows.Forms.TabControl()
        Me.MainTab1 = New System.Windows.Forms.TabPage()
        Me.lblPhotoDate1 = New System.Windows.Forms.Label()
        Me.lblPhotoDate2 = New System.Windows.Forms.Label()
        Me.lblPhotoDate3 = New System.Windows.Forms.Label()
        Me.DragList = New System.Windows.Forms.ListView()
        Me.L_Path = New System.Windows.Forms.ColumnHeader()
        Me.L_Name = New System.Windows.Forms.ColumnHeader()
        Me.L_Date = New System.Windows.Forms.ColumnHeader()
        Me.MainTab2 = New System.Windows.Forms.TabPage()
        Me.btnFOpen = New System.Windows.Forms.Button()
        Me.btnFAll = New System.Windows.Forms.Button()
        Me.btnFReName = New System.Windows.Forms.Button()
        Me.lstTmp = New System.Windows.Forms.ListView()
        Me.MenuPhoto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuPhotoEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPhotoDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImgView2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnPhotoEdit = New System.Windows.Forms.Button()
        Me.btnFolderD = New System.Windows.Forms.Button()
        Me.btnFolderU = New System.Windows.Forms.Button()
        Me.btnFileDel = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RdoImageL2 = New System.Windows.Forms.RadioButton()
        Me.RdoImageM2 = New System.Windows.Forms.RadioButton()
        Me.RdoImageS2 = New System.Windows.Forms.RadioButton()
        Me.RdoImageN2 = New System.Windows.Forms.RadioButton()
        Me.lblF_Name = New System.Windows.Forms.Label()
        Me.btnFolderDel = New System.Windows.Forms.Button()
        Me.btn_Folder = New System.Windows.Forms.Button()
        Me.tv_Folder = New System.Windows.Forms.TreeView()
        Me.LstSMN = New System.Windows.Forms.ListView()
        Me.MainTab3 = New System.Windows.Forms.TabPage()
        Me.tabDoboku20_5 = New System.Windows.Forms.TabControl()
        Me.tpG1 = New System.Windows.Forms.TabPage()
        Me.txtGName = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txtSCode = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.cmbVerNo1 = New System.Windows.Forms.ComboBox()
        Me.btnADDDel1 = New System.Windows.Forms.Button()
        Me.btnAdrADD1 = New System.Windows.Forms.Button()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.dtpEdDate1 = New System.Windows.Forms.DateTimePicker()
        Me.dtpStDate1 = New System.Windows.Forms.DateTimePicker()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.lstAdr1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.txtKouGNo = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.tpG2 = New System.Windows.Forms.TabPage()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btnShien1 = New System.Windows.Forms.Button()
        Me.btnNon1 = New System.Windows.Forms.Button()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txtS_Sec1 = New System.Windows.Forms.TextBox()
        Me.txtS_Min1 = New System.Windows.Forms.TextBox()
        Me.txtN_Do1 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txtN_Sec1 = New System.Windows.Forms.TextBox()
        Me.txtN_Min1 = New System.Windows.Forms.TextBox()
        Me.txtS_Do1 = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txtE_Sec1 = New System.Windows.Forms.TextBox()
        Me.txtE_Min1 = New System.Windows.Forms.TextBox()
        Me.txtE_Do1 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.txtW_Sec1 = New System.Windows.Forms.TextBox()
        Me.txtW_Min1 = New System.Windows.Forms.TextBox()
        Me.txtW_Do1 = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.btn_SuiSel1 = New System.Windows.Forms.Button()
        Me.txtRosenC = New System.Windows.Forms.TextBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.btnKyoriDel1 = New System.Windows.Forms.Button()
        Me.btnKyoriADD1 = New System.Windows.Forms.Button()
        Me.btnSokuDel1 = New System.Windows.Forms.Button()
        Me.btnSokuADD1 = New System.Windows.Forms.Button()
        Me.btnWayCDel1 = New System.Windows.Forms.Button()
        Me.btnWayCADD1 = New System.Windows.Forms.Button()
        Me.btnKasenDel1 = New System.Windows.Forms.Button()
        Me.btnKasenADD1 = New System.Windows.Forms.Button()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.lstKyori1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.lstSoku1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.lstWayC1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.lstKasen1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.cmbKendo1 = New System.Windows.Forms.ComboBox()
        Me.cmbSuiDel1 = New System.Windows.Forms.Button()
        Me.cmbSuiADD1 = New System.Windows.Forms.Button()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.txtRosen1 = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.cmbSuiNo1 = New System.Windows.Forms.ComboBox()
        Me.cmbSoku1 = New System.Windows.Forms.ComboBox()
        Me.tpG4 = New System.Windows.Forms.TabPage()
        Me.grbDaihyo1 = New System.Windows.Forms.GroupBox()
        Me.lblZahyo1 = New System.Windows.Forms.Label()
        Me.lblIdo1 = New System.Windows.Forms.Label()
        Me.rdbZahyo1 = New System.Windows.Forms.RadioButton()
        Me.grbIdoKei1 = New System.Windows.Forms.GroupBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.txtK_Sec1 = New System.Windows.Forms.TextBox()
        Me.txtK_Min1 = New System.Windows.Forms.TextBox()
        Me.txtK_Do1 = New System.Windows.Forms.TextBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.txtI_Sec1 = New System.Windows.Forms.TextBox()
        Me.txtI_Min1 = New System.Windows.Forms.TextBox()
        Me.txtI_Do1 = New System.Windows.Forms.TextBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.rdbIdo1 = New System.Windows.Forms.RadioButton()
        Me.grbHeiZahyo1 = New System.Windows.Forms.GroupBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.txtZ_Y1 = New System.Windows.Forms.TextBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.txtZ_X1 = New System.Windows.Forms.TextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.cmbKeiNo1 = New System.Windows.Forms.ComboBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.btnShien3 = New System.Windows.Forms.Button()
        Me.cmbShisetsuCode1 = New System.Windows.Forms.ComboBox()
        Me.txtShisetsuName1 = New System.Windows.Forms.TextBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.cmbShisetsuSoku1 = New System.Windows.Forms.ComboBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.btnShisetsuDEL1 = New System.Windows.Forms.Button()
        Me.btnShisetsuADD1 = New System.Windows.Forms.Button()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.cmbShisetsuNo1 = New System.Windows.Forms.ComboBox()
        Me.tpG3 = New System.Windows.Forms.TabPage()
        Me.gbGyoumu = New System.Windows.Forms.GroupBox()
        Me.cmbBIMCIM_G = New System.Windows.Forms.ComboBox()
        Me.L_BIMCIM_G = New System.Windows.Forms.Label()
        Me.cmbICON_G = New System.Windows.Forms.ComboBox()
        Me.L_ICON_G = New System.Windows.Forms.Label()
        Me.cmbGNai = New System.Windows.Forms.ComboBox()
        Me.L_Gaiyo = New System.Windows.Forms.Label()
        Me.txtGaiyo = New System.Windows.Forms.TextBox()
        Me.lstGKDel = New System.Windows.Forms.Button()
        Me.lstGKAdd = New System.Windows.Forms.Button()
        Me.btnGCDel = New System.Windows.Forms.Button()
        Me.btnGCAdd = New System.Windows.Forms.Button()
        Me.lstGKey = New System.Windows.Forms.ListView()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.lstGCode = New System.Windows.Forms.ListView()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.L_YobiG = New System.Windows.Forms.Label()
        Me.txtYobi1 = New System.Windows.Forms.TextBox()
        Me.gbJuchu = New System.Windows.Forms.GroupBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.txtJuC = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.txtJuN = New System.Windows.Forms.TextBox()
        Me.gbHatsuG = New System.Windows.Forms.GroupBox()
        Me.L_Tanto = New System.Windows.Forms.Label()
        Me.txtTanto = New System.Windows.Forms.TextBox()
        Me.btnHC1 = New System.Windows.Forms.Button()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.txtHKiC = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.txtHKiN = New System.Windows.Forms.TextBox()
        Me.gbShisetsuG = New System.Windows.Forms.GroupBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txtShisetsu1 = New System.Windows.Forms.TextBox()
        Me.tabKoukan20_5 = New System.Windows.Forms.TabControl()
        Me.tpK1 = New System.Windows.Forms.TabPage()
        Me.cmbBIMCIM = New System.Windows.Forms.ComboBox()
        Me.L_BIMCIM = New System.Windows.Forms.Label()
        Me.cmbICON = New System.Windows.Forms.ComboBox()
        Me.L_ICON = New System.Windows.Forms.Label()
        Me.cmbVerNo = New System.Windows.Forms.ComboBox()
        Me.btnADDDel = New System.Windows.Forms.Button()
        Me.btnAdrADD = New System.Windows.Forms.Button()
        Me.btnKouDel = New System.Windows.Forms.Button()
        Me.btnKouADD = New System.Windows.Forms.Button()
        Me.cmbGyosyu = New System.Windows.Forms.ComboBox()
        Me.cmbBunya = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtKounai = New System.Windows.Forms.TextBox()
        Me.dtpEdDate = New System.Windows.Forms.DateTimePicker()
        Me.L_K4 = New System.Windows.Forms.Label()
        Me.L_K2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lstAdr = New System.Windows.Forms.ListView()
        Me.chCode = New System.Windows.Forms.ColumnHeader()
        Me.chAddress = New System.Windows.Forms.ColumnHeader()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lstKousyu = New System.Windows.Forms.ListView()
        Me.chKousyu = New System.Windows.Forms.ColumnHeader()
        Me.chKata = New System.Windows.Forms.ColumnHeader()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_SekouYEN = New System.Windows.Forms.TextBox()
        Me.txtKouTNo = New System.Windows.Forms.TextBox()
        Me.L_K3 = New System.Windows.Forms.Label()
        Me.L_K1 = New System.Windows.Forms.Label()
        Me.txtKoujiName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtKoujiNo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtHaNo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tpK2 = New System.Windows.Forms.TabPage()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnShien = New System.Windows.Forms.Button()
        Me.btnNon = New System.Windows.Forms.Button()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtS_Sec = New System.Windows.Forms.TextBox()
        Me.txtS_Min = New System.Windows.Forms.TextBox()
        Me.txtS_Do = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtN_Sec = New System.Windows.Forms.TextBox()
        Me.txtN_Min = New System.Windows.Forms.TextBox()
        Me.txtN_Do = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtE_Sec = New System.Windows.Forms.TextBox()
        Me.txtE_Min = New System.Windows.Forms.TextBox()
        Me.txtE_Do = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtW_Sec = New System.Windows.Forms.TextBox()
        Me.txtW_Min = New System.Windows.Forms.TextBox()
        Me.txtW_do = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btn_SuiSel = New System.Windows.Forms.Button()
        Me.btnKyoriDel = New System.Windows.Forms.Button()
        Me.btnKyoriADD = New System.Windows.Forms.Button()
        Me.btnSokuDel = New System.Windows.Forms.Button()
        Me.btnSokuADD = New System.Windows.Forms.Button()
        Me.btnWayCDel = New System.Windows.Forms.Button()
        Me.btnWayCADD = New System.Windows.Forms.Button()
        Me.btnKasenDel = New System.Windows.Forms.Button()
        Me.btnKasenADD = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lstKyori = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.lstSoku = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.lstWayC = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.lstKasen = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cmbKendo = New System.Windows.Forms.ComboBox()
        Me.cmbSuiDel = New System.Windows.Forms.Button()
        Me.cmbSuiADD = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtRosen = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmbSuiNo = New System.Windows.Forms.ComboBox()
        Me.cmbSoku = New System.Windows.Forms.ComboBox()
        Me.tpK4 = New System.Windows.Forms.TabPage()
        Me.grbDaihyo = New System.Windows.Forms.GroupBox()
        Me.lblZahyo = New System.Windows.Forms.Label()
        Me.lblIdo = New System.Windows.Forms.Label()
        Me.rdbZahyo = New System.Windows.Forms.RadioButton()
        Me.grbIdoKei = New System.Windows.Forms.GroupBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.txtK_Sec = New System.Windows.Forms.TextBox()
        Me.txtK_Min = New System.Windows.Forms.TextBox()
        Me.txtK_Do = New System.Windows.Forms.TextBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.txtI_Sec = New System.Windows.Forms.TextBox()
        Me.txtI_Min = New System.Windows.Forms.TextBox()
        Me.txtI_Do = New System.Windows.Forms.TextBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.rdbIdo = New System.Windows.Forms.RadioButton()
        Me.grbHeiZahyo = New System.Windows.Forms.GroupBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.txtZ_Y = New System.Windows.Forms.TextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.txtZ_X = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.cmbKeiNo = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.btnShien2 = New System.Windows.Forms.Button()
        Me.cmbShisetsuCode = New System.Windows.Forms.ComboBox()
        Me.txtShisetsuName = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.cmbShisetsuSoku = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnShisetsuDEL = New System.Windows.Forms.Button()
        Me.btnShisetsuADD = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbShisetsuNo = New System.Windows.Forms.ComboBox()
        Me.tpK3 = New System.Windows.Forms.TabPage()
        Me.L_Yobi = New System.Windows.Forms.Label()
        Me.txtYobi = New System.Windows.Forms.TextBox()
        Me.G_K1 = New System.Windows.Forms.GroupBox()
        Me.L_K5 = New System.Windows.Forms.Label()
        Me.L_K6 = New System.Windows.Forms.Label()
        Me.txtUkeName = New System.Windows.Forms.TextBox()
        Me.txtUkeC = New System.Windows.Forms.TextBox()
        Me.gbHatsu = New System.Windows.Forms.GroupBox()
        Me.txtHtanlbl = New System.Windows.Forms.Label()
        Me.txtHtan = New System.Windows.Forms.TextBox()
        Me.btnHC = New System.Windows.Forms.Button()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtHSho = New System.Windows.Forms.TextBox()
        Me.txtHNo = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtHChu = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtHDai = New System.Windows.Forms.TextBox()
        Me.gbShisetsu = New System.Windows.Forms.GroupBox()
        Me.cbDF = New System.Windows.Forms.ComboBox()
        Me.L_K7 = New System.Windows.Forms.Label()
        Me.txtShisetsu = New System.Windows.Forms.TextBox()
        Me.gbKoukan = New System.Windows.Forms.GroupBox()
        Me.lblKoukantxt = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PctPhoto1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar.SuspendLayout()
        CType(Me.PctPhoto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctPhoto3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCon.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gbSizeB.SuspendLayout()
        Me.pnlBoard.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.CtxFilelist.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel.SuspendLayout()
        CType(Me.TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctMame1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctMame2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctMame3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.MenuText.SuspendLayout()
        Me.TabMain.SuspendLayout()
        Me.MainTab1.SuspendLayout()
        Me.MainTab2.SuspendLayout()
        Me.MenuPhoto.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.MainTab3.SuspendLayout()
        Me.tabDoboku20_5.SuspendLayout()
        Me.tpG1.SuspendLayout()
        Me.tpG2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.tpG4.SuspendLayout()
        Me.grbDaihyo1.SuspendLayout()
        Me.grbIdoKei1.SuspendLayout()
        Me.grbHeiZahyo1.SuspendLayout()
        Me.tpG3.SuspendLayout()
        Me.gbGyoumu.SuspendLayout()
        Me.gbJuchu.SuspendLayout()
        Me.gbHatsuG.SuspendLayout()
        Me.gbShisetsuG.SuspendLayout()
        Me.tabKoukan20_5.SuspendLayout()
        Me.tpK1.SuspendLayout()
        Me.tpK2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tpK4.SuspendLayout()
        Me.grbDaihyo.SuspendLayout()
        Me.grbIdoKei.SuspendLayout()
        Me.grbHeiZahyo.SuspendLayout()
        Me.tpK3.SuspendLayout()
        Me.G_K1.SuspendLayout()
        Me.gbHatsu.SuspendLayout()
        Me.gbShisetsu.SuspendLayout()
        Me.gbKoukan.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtpStDate
        '
        Me.dtpStDate.CalendarFont = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpStDate.CustomFormat = " yyyy-MM-dd"
        Me.dtpStDate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpStDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStDate.Location = New System.Drawing.Point(111, 361)
        Me.dtpStDate.Name = "dtpStDate"
        Me.dtpStDate.Size = New System.Drawing.Size(116, 22)
        Me.dtpStDate.TabIndex = 14
        Me.dtpStDate.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.ツールTToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1006, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_NewFile, Me.Mnu_Open, Me.ToolStripSeparator6, Me.Mnu_Save, Me.Mnu_NewSave, Me.Mnu_BSave, Me.Mnu_PDFSave, Me.ToolStripSeparator7, Me.Mnu_DenH, Me.Mnu_DenC, Me.Mnu_DenS, Me.ToolStripSeparator22, Me.Mnu_CoverP, Me.Mnu_IndexP, Me.Mnu_MainP, Me.Mnu_Print, Me.ToolStripSeparator8, Me.Mnu_End})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        'Mnu_NewFile
        '
        Me.Mnu_NewFile.Image = CType(resources.GetObject("Mnu_NewFile.Image"), System.Drawing.Image)
        Me.Mnu_NewFile.Name = "Mnu_NewFile"
        Me.Mnu_NewFile.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_NewFile.Text = "新規作成(&N)"
        '
        'Mnu_Open
        '
        Me.Mnu_Open.Image = CType(resources.GetObject("Mnu_Open.Image"), System.Drawing.Image)
        Me.Mnu_Open.Name = "Mnu_Open"
        Me.Mnu_Open.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_Open.Text = "開く(&O)..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(229, 6)
        '
        'Mnu_Save
        '
        Me.Mnu_Save.Image = CType(resources.GetObject("Mnu_Save.Image"), System.Drawing.Image)
        Me.Mnu_Save.Name = "Mnu_Save"
        Me.Mnu_Save.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_Save.Text = "上書き保存(&S)"
        '
        'Mnu_NewSave
        '
        Me.Mnu_NewSave.Name = "Mnu_NewSave"
        Me.Mnu_NewSave.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_NewSave.Text = "名前をつけて保存(&A)..."
        '
        'Mnu_BSave
        '
        Me.Mnu_BSave.Name = "Mnu_BSave"
        Me.Mnu_BSave.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_BSave.Text = "形式を選択して保存(&B)..."
        '
        'Mnu_PDFSave
        '
        Me.Mnu_PDFSave.Image = CType(resources.GetObject("Mnu_PDFSave.Image"), System.Drawing.Image)
        Me.Mnu_PDFSave.Name = "Mnu_PDFSave"
        Me.Mnu_PDFSave.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_PDFSave.Text = "PDF形式で出力(&D)..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(229, 6)
        '
        'Mnu_DenH
        '
        Me.Mnu_DenH.Enabled = False
        Me.Mnu_DenH.Name = "Mnu_DenH"
        Me.Mnu_DenH.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_DenH.Text = "電子納品/管理情報基準変更..."
        '
        'Mnu_DenC
        '
        Me.Mnu_DenC.Enabled = False
        Me.Mnu_DenC.Image = CType(resources.GetObject("Mnu_DenC.Image"), System.Drawing.Image)
        Me.Mnu_DenC.Name = "Mnu_DenC"
        Me.Mnu_DenC.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_DenC.Text = "電子納品データチェック..."
        '
        'Mnu_DenS
        '
        Me.Mnu_DenS.Enabled = False
        Me.Mnu_DenS.Image = CType(resources.GetObject("Mnu_DenS.Image"), System.Drawing.Image)
        Me.Mnu_DenS.Name = "Mnu_DenS"
        Me.Mnu_DenS.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_DenS.Text = "電子納品データ出力(&E)..."
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(229, 6)
        '
        'Mnu_CoverP
        '
        Me.Mnu_CoverP.Image = CType(resources.GetObject("Mnu_CoverP.Image"), System.Drawing.Image)
        Me.Mnu_CoverP.Name = "Mnu_CoverP"
        Me.Mnu_CoverP.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_CoverP.Text = "表紙ページプレビュー(&C)..."
        '
        'Mnu_IndexP
        '
        Me.Mnu_IndexP.Image = CType(resources.GetObject("Mnu_IndexP.Image"), System.Drawing.Image)
        Me.Mnu_IndexP.Name = "Mnu_IndexP"
        Me.Mnu_IndexP.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_IndexP.Text = "インデックスプレビュー(&I)..."
        '
        'Mnu_MainP
        '
        Me.Mnu_MainP.Image = CType(resources.GetObject("Mnu_MainP.Image"), System.Drawing.Image)
        Me.Mnu_MainP.Name = "Mnu_MainP"
        Me.Mnu_MainP.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_MainP.Text = "写真ページプレビュー(&M)..."
        '
        'Mnu_Print
        '
        Me.Mnu_Print.Image = CType(resources.GetObject("Mnu_Print.Image"), System.Drawing.Image)
        Me.Mnu_Print.Name = "Mnu_Print"
        Me.Mnu_Print.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_Print.Text = "印刷(&P)..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(229, 6)
        '
        'Mnu_End
        '
        Me.Mnu_End.Name = "Mnu_End"
        Me.Mnu_End.Size = New System.Drawing.Size(232, 22)
        Me.Mnu_End.Text = "終了(&X)"
        '
        'ツールTToolStripMenuItem
        '
        Me.ツールTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_Setup, Me.ToolStripSeparator9, Me.Mnu_AutoNo, Me.Mnu_TextC, Me.ToolStripSeparator25, Me.Mnu_BuCall})
        Me.ツールTToolStripMenuItem.Name = "ツールTToolStripMenuItem"
        Me.ツールTToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ツールTToolStripMenuItem.Text = "ツール(&T)"
        '
        'Mnu_Setup
        '
        Me.Mnu_Setup.Image = CType(resources.GetObject("Mnu_Setup.Image"), System.Drawing.Image)
        Me.Mnu_Setup.Name = "Mnu_Setup"
        Me.Mnu_Setup.Size = New System.Drawing.Size(237, 22)
        Me.Mnu_Setup.Text = "初期設定(&S)..."
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(234, 6)
        '
        'Mnu_AutoNo
        '
        Me.Mnu_AutoNo.Image = CType(resources.GetObject("Mnu_AutoNo.Image"), System.Drawing.Image)
        Me.Mnu_AutoNo.Name = "Mnu_AutoNo"
        Me.Mnu_AutoNo.Size = New System.Drawing.Size(237, 22)
        Me.Mnu_AutoNo.Text = "オートナンバー(&N)..."
        '
        'Mnu_TextC
        '
        Me.Mnu_TextC.Image = CType(resources.GetObject("Mnu_TextC.Image"), System.Drawing.Image)
        Me.Mnu_TextC.Name = "Mnu_TextC"
        Me.Mnu_TextC.Size = New System.Drawing.Size(237, 22)
        Me.Mnu_TextC.Text = "テキスト配置変更(&T)..."
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(234, 6)
        '
        'Mnu_BuCall
        '
        Me.Mnu_BuCall.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Bu_Name1, Me.Bu_Name2, Me.Bu_Name3, Me.Bu_Name4, Me.Bu_Name5})
        Me.Mnu_BuCall.Name = "Mnu_BuCall"
        Me.Mnu_BuCall.Size = New System.Drawing.Size(237, 22)
        Me.Mnu_BuCall.Text = "バックアップファイルの呼び出し(&B)..."
        '
        'Bu_Name1
        '
        Me.Bu_Name1.Enabled = False
        Me.Bu_Name1.Name = "Bu_Name1"
        Me.Bu_Name1.Size = New System.Drawing.Size(174, 22)
        Me.Bu_Name1.Text = "1 ファイルがありません"
        '
        'Bu_Name2
        '
        Me.Bu_Name2.Enabled = False
        Me.Bu_Name2.Name = "Bu_Name2"
        Me.Bu_Name2.Size = New System.Drawing.Size(174, 22)
        Me.Bu_Name2.Text = "2 ファイルがありません"
        '
        'Bu_Name3
        '
        Me.Bu_Name3.Enabled = False
        Me.Bu_Name3.Name = "Bu_Name3"
        Me.Bu_Name3.Size = New System.Drawing.Size(174, 22)
        Me.Bu_Name3.Text = "3 ファイルがありません"
        '
        'Bu_Name4
        '
        Me.Bu_Name4.Enabled = False
        Me.Bu_Name4.Name = "Bu_Name4"
        Me.Bu_Name4.Size = New System.Drawing.Size(174, 22)
        Me.Bu_Name4.Text = "4 ファイルがありません"
        '
        'Bu_Name5
        '
        Me.Bu_Name5.Enabled = False
        Me.Bu_Name5.Name = "Bu_Name5"
        Me.Bu_Name5.Size = New System.Drawing.Size(174, 22)
        Me.Bu_Name5.Text = "5 ファイルがありません"
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_Help, Me.Mnu_Komatta, Me.ToolStripSeparator10, Me.Mnu_Regist, Me.ToolStripSeparator11, Me.Mnu_About})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'Mnu_Help
        '
        Me.Mnu_Help.Name = "Mnu_Help"
        Me.Mnu_Help.Size = New System.Drawing.Size(167, 22)
        Me.Mnu_Help.Text = "ヘルプを開く(&C)..."
        '
        'Mnu_Komatta
        '
        Me.Mnu_Komatta.Name = "Mnu_Komatta"
        Me.Mnu_Komatta.Size = New System.Drawing.Size(167, 22)
        Me.Mnu_Komatta.Text = "困った時は・・・"
        Me.Mnu_Komatta.Visible = False
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(164, 6)
        '
        'Mnu_Regist
        '
        Me.Mnu_Regist.Name = "Mnu_Regist"
        Me.Mnu_Regist.Size = New System.Drawing.Size(167, 22)
        Me.Mnu_Regist.Text = "ライセンス登録(&R)..."
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(164, 6)
        '
        'Mnu_About
        '
        Me.Mnu_About.Name = "Mnu_About"
        Me.Mnu_About.Size = New System.Drawing.Size(167, 22)
        Me.Mnu_About.Text = "バージョン情報(&A)..."
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TolNewFile, Me.TolOpen, Me.TolSave, Me.TolPDFSave, Me.ToolStripSeparator1, Me.TolE_c, Me.TolE, Me.ToolStripSeparator23, Me.TolCoverP, Me.TolIndexP, Me.TolMainP, Me.TolPrint, Me.ToolStripSeparator2, Me.TolSetup, Me.ToolStripSeparator3, Me.TolAutoNo, Me.TolTextLay, Me.ToolStripSeparator4, Me.BtnToppage, Me.BtnBack10, Me.BtnBackPage, Me.BtnNextpage, Me.BtnNext10, Me.BtnLastpage, Me.ToolStripSeparator5, Me.TolScreen, Me.ToolStripSeparator13, Me.cmbFont, Me.cmbSize, Me.cmbStyle, Me.ColorBox})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1006, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TolNewFile
        '
        Me.TolNewFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TolNewFile.Image = CType(resources.GetObject("TolNewFile.Image"), System.Drawing.Image)
        Me.TolNewFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TolNewFile.Name = "TolNewFile"
        Me.TolNewFile.Size = New System.Drawing.Size(23, 22)
        Me.TolNewFile.Text = "新規作成"
        '
        'TolOpen
        '
        Me.TolOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TolOpen.Image = CType(resources.GetObject("TolOpen.Image"), System.Drawing.Image)
        Me.TolOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TolOpen.Name = "TolOpen"
        Me.TolOpen.Size = New System.Drawing.Size(23, 22)
        Me.TolOpen.Text = "ファイルを開く"
        '
        'TolSave
        '
        Me.TolSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TolSave.Image = CType(resources.GetObject("TolSave.Image"), System.Drawing.Image)
        Me.TolSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()

    End Sub

End Class
