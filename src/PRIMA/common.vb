' Keeps the program's process-wide state as Public Shared members of the partial class common, so
' any form or routine reads and writes one copy without passing it around. Field initializers run
' once, in declaration order, when the class is initialized: the working directory is captured
' first, then the settings object and the SQLite database path are built from it. Below those sit
' mode, timer and status values, times kept as strings, and a long block of per-marketplace
' Boolean switches named AddItem_<region>_<item>, ending with two String sequence arrays and a
' cancel flag. Every Boolean starts False, and every String without an initializer starts as
' Nothing.
Imports System.IO
Imports System.Web.HttpUtility
Imports System.Security.Cryptography
Imports MarketplaceWebService
Imports MarketplaceWebService.Model
Namespace PRIMA
Partial Public Class common
    ''' <summary>
    ''' Read once during type initialization, so a later Directory.SetCurrentDirectory call does not
    ''' change it or the paths built from it. It is the process working directory, which depends on
    ''' how the program was launched (a shortcut's start-in folder, for example), and it need not be
    ''' the folder that holds the executable.
    ''' </summary>
    Public Shared StrCurrentDir As String = System.IO.Directory.GetCurrentDirectory()
    ''' <summary>
    ''' Must stay declared after StrCurrentDir, because Shared initializers run top to bottom; moved
    ''' above it, this would build the path while StrCurrentDir is still Nothing. The path is plain
    ''' concatenation, so a working directory of C:\Tools gives C:\Tools\AmazonSettei.ini, while at
    ''' a drive root, where the directory already ends in a backslash, the result has a doubled
    ''' separator. The field is not ReadOnly, so any code can replace the shared cIni instance.
    ''' </summary>
    Public Shared m_cIni As New cIni(StrCurrentDir + "\AmazonSettei.ini")

    ''' <summary>
    ''' Starts as Nothing, so code that reads it before something assigns it gets Nothing rather
    ''' than a usable value.
    ''' </summary>
    Public Shared m_cDB2 As String 'クエリー実行時

    ''' <summary>
    ''' Holds a file path string, not an open connection; with a working directory of C:\Tools it
    ''' becomes C:\Tools\PRIMA_DB.sqlite. Like m_cIni, it depends on StrCurrentDir being initialized
    ''' first. It is a plain Shared field, so reassigning it changes the path for every later
    ''' reader.
    ''' </summary>
    Public Shared m_cDB As String = StrCurrentDir + "\PRIMA_DB.sqlite"
    ''' <summary>
    ''' Declared Const with no type, so it is a String inferred from the literal and fixed at
    ''' compile time. The compiler copies the value into each place that uses it, so changing it
    ''' means rebuilding anything that references it.
    ''' </summary>
    Public Const strTitle = "■AAC"
    ''' <summary>
    ''' Mode and ModeCondition are free-form Strings with no initializer. No set of allowed values
    ''' is enforced here, so readers must handle Nothing as well as whatever text the assigning code
    ''' chooses.
    ''' </summary>
    Public Shared Mode As String

    Public Shared ModeCondition As String

    ''' <summary>
    ''' The timer switch is kept as text rather than a Boolean and starts as "OFF". Tests against it
    ''' are string comparisons, and under Visual Basic's default Option Compare Binary, "off" or
    ''' "Off" would not match "OFF".
    ''' </summary>
    Public Shared Timer_Enable As String = "OFF"
    ''' <summary>
    ''' Timer_Time and Timer_Target have no initializer and no declared format, so turning them into
    ''' a time or a target is left to the code that reads them.
    ''' </summary>
    Public Shared Timer_Time As String
    Public Shared Timer_Target As String

    ''' <summary>
    ''' Starts False, so this stays off until some code sets it.
    ''' </summary>
    Public Shared rePriceContinuous As Boolean = False

    ''' <summary>
    ''' DateTime is a value type, so before assignment this holds DateTime.MinValue rather than
    ''' Nothing; a check for whether a restart time has been stored has to compare against that
    ''' default.
    ''' </summary>
    Public Shared rePriceReStartTime As DateTime '価格改定リスタート時間格納用

    ''' <summary>
    ''' No initializer, so it is Nothing until assigned.
    ''' </summary>
    Public Shared strTemplateMode As String

    ''' <summary>
    ''' These two status flags are independent Shared Booleans that both start False. Each holds one
    ''' value for the whole process, so every form or routine that tests them sees the same setting;
    ''' nothing here links one flag to the other or resets either of them.
    ''' </summary>
    Public Shared blnデータ取得実行中 As Boolean = False        '＜ADD 2016/08/10 #380＞
    Public Shared bln価格改定実行中 As Boolean = False

    ''' <summary>
    ''' Starts False. As a Shared field, it keeps the last value assigned for the life of the
    ''' process until something resets it.
    ''' </summary>
    Public Shared errlogoutFlg As Boolean = False               '<ADD 2016/11/29 名称取得関連の不具合内容① #969>

    ''' <summary>
    ''' A String with no initializer, so it is Nothing until code records a value in it.
    ''' </summary>
    Public Shared err_point As String

    ''' <summary>
    ''' pubStartTime and strImportTime hold times as Strings, not DateTime, so no format is fixed
    ''' here. Code that compares or parses them must agree with the text layout used when they were
    ''' written.
    ''' </summary>
    Public Shared pubStartTime As String
    Public Shared strImportTime As String

    '■20130414価格・在庫更新追加対応 start
    Public Shared pubStartTime_priceQuantity As String
    '■20130414価格・在庫更新追加対応 end

    Public Shared pubRvisePriceImportOkFlg As String

    '-----------------------------------------------------
    '＜MOD 2016/03/29＞
    Public Shared AddItem_Jp_NumberOfSellers As Boolean         '日本出品者数 
    ''' <summary>
    ''' The Jp block of AddItem switches, starting with NumberOfSellers just above, holds 60
    ''' Booleans once the rank and ProductGroup fields below are counted, which makes it the largest
    ''' regional block. Beyond the common layout, it alone declares RegionCode, BUYNSELLprice and
    ''' the eight APT fields, and it shares LinkMnrate only with US. It has no EAN, UPC or
    ''' AmazonPrice, which exist only for IT, ES and MX.
    ''' </summary>
    Public Shared AddItem_Jp_Price As Boolean                   '日本底値 
    Public Shared AddItem_Jp_Shipping As Boolean
    Public Shared AddItem_Jp_ProductName As Boolean         '日本商品名
    Public Shared AddItem_Jp_ManufactName As Boolean        '日本メーカー名
    Public Shared AddItem_Jp_ManufactModel As Boolean       '日本型番
    Public Shared AddItem_Jp_BrandName As Boolean           '日本ブランド名
    Public Shared AddItem_Jp_Thumbnail As Boolean           '日本画像有り_サムネイルが存在しな場合は「サムネイルなし」といれる
    Public Shared AddItem_Jp_Photo1 As Boolean
    ''' <summary>
    ''' Jp places Platform among its product-detail switches, while the other blocks declare it
    ''' after NumOfCartPossi. Declaration order has no effect on the values.
    ''' </summary>
    Public Shared AddItem_Jp_Platform As Boolean                '日本プラットフォーム
    Public Shared AddItem_Jp_CartPrice As Boolean               '日本カート価格
    Public Shared AddItem_Jp_CartShipping As Boolean
    Public Shared AddItem_Jp_PackageQuantity As Boolean         '日本PACKAGEQTY
    ''' <summary>
    ''' The four size switches, Weight here and Height, Length and Width after it, are independent
    ''' Booleans, so turning on one does not turn on the others.
    ''' </summary>
    Public Shared AddItem_Jp_size_Weight As Boolean             '日本重量
    Public Shared AddItem_Jp_size_Height As Boolean
    Public Shared AddItem_Jp_size_Length As Boolean
    Public Shared AddItem_Jp_size_Width As Boolean
    Public Shared AddItem_Jp_ReleaseDate As Boolean             '<Publication Dateではない><媒体秤量>
    Public Shared AddItem_Jp_ListPrice As Boolean               '日本ListPice発売価格
    Public Shared AddItem_Jp_RegionCode As Boolean              '日本地域コード
    Public Shared AddItem_Jp_AdultFlag As Boolean               '日本アダルト
    Public Shared AddItem_Jp_CartGetFlag As Boolean             '日本カート取得
    ''' <summary>
    ''' NumberOfSellers_MER and _FBA are a separate pair from NumOfCartPossi_MER and _FBA further
    ''' down, and each of the four is its own switch.
    ''' </summary>
    Public Shared AddItem_Jp_NumberOfSellers_MER As Boolean     '日本MER数
    Public Shared AddItem_Jp_NumberOfSellers_FBA As Boolean     '日本FBA数
    Public Shared AddItem_Jp_CartWinnerShipping As Boolean      '日本SHIPPING
    Public Shared AddItem_Jp_LinkMnrate As Boolean                  '＜20160406 del＞ '日本LinkMnrate
    Public Shared AddItem_Jp_lowest_jisya_Price As Boolean         '日本底値_自社
    Public Shared AddItem_Jp_lowest_jisya_Shipping As Boolean
    ''' <summary>
    ''' lowest_fba has only a Price switch and no Shipping counterpart, unlike lowest_jisya, which
    ''' has both. The same holds in every region block and in the _2 and _3 sets.
    ''' </summary>
    Public Shared AddItem_Jp_lowest_fba_Price As Boolean           '日本底値_FBA
    Public Shared AddItem_Jp_BUYNSELLprice As Boolean           '買取価格 '2014/12/1追加分
    Public Shared AddItem_Jp_AmazonCateCommRate As Boolean     '日本カテゴリコミッション率
    Public Shared AddItem_Jp_AmazonFBAComm As Boolean           '日本棚入れ
    Public Shared AddItem_Jp_NumOfCartPossi_MER As Boolean       '日本MER出品数
    Public Shared AddItem_Jp_NumOfCartPossi_FBA As Boolean      '日本FBA出品数
    ''' <summary>
    ''' Eight APT switches, present only in the Jp block, mirror the price fields: Price, Shipping
    ''' and APT for the plain value, the same three for lowest_jisya, and Price and APT for
    ''' lowest_fba.
    ''' </summary>
    Public Shared AddItem_Jp_APT_Price As Boolean               '▼20140513 APT対応
    Public Shared AddItem_Jp_APT_Shipping As Boolean
    Public Shared AddItem_Jp_APT_APT As Boolean
    Public Shared AddItem_Jp_APT_lowest_jisya_Price As Boolean
    Public Shared AddItem_Jp_APT_lowest_jisya_Shipping As Boolean
    Public Shared AddItem_Jp_APT_lowest_jisya_APT As Boolean
    Public Shared AddItem_Jp_APT_lowest_fba_Price As Boolean
    Public Shared AddItem_Jp_APT_lowest_fba_APT As Boolean
    ''' <summary>
    ''' AmazonClosingFee is declared in every region block except CN.
    ''' </summary>
    Public Shared AddItem_Jp_AmazonClosingFee As Boolean
    ''' <summary>
    ''' The _2 and _3 groups repeat the same five names (Price, Shipping, lowest_jisya_Price,
    ''' lowest_jisya_Shipping and lowest_fba_Price) with a numeric suffix. Every region block
    ''' declares both groups in this same order, and each can be set without touching the unsuffixed
    ''' switches.
    ''' </summary>
    Public Shared AddItem_Jp_Price_2 As Boolean
    Public Shared AddItem_Jp_Shipping_2 As Boolean
    Public Shared AddItem_Jp_lowest_jisya_Price_2 As Boolean
    Public Shared AddItem_Jp_lowest_jisya_Shipping_2 As Boolean
    Public Shared AddItem_Jp_lowest_fba_Price_2 As Boolean
    Public Shared AddItem_Jp_Price_3 As Boolean
    Public Shared AddItem_Jp_Shipping_3 As Boolean
    Public Shared AddItem_Jp_lowest_jisya_Price_3 As Boolean
    Public Shared AddItem_Jp_lowest_jisya_Shipping_3 As Boolean
    Public Shared AddItem_Jp_lowest_fba_Price_3 As Boolean

    '日本　BuyBox候補(大カテゴリランキング)全く同様項目
    Public Shared AddItem_Jp_Rank_TOP_ID As Boolean
    ''' <summary>
    ''' Each region carries two triplets of ID, Name and Rank, one with TOP and one with BTM in the
    ''' name. The Jp triplets here follow the same pattern used in every other region block.
    ''' </summary>
    Public Shared AddItem_Jp_Rank_TOP_Name As Boolean
    Public Shared AddItem_Jp_Rank_TOP_Rank As Boolean
    '日本　BuyBox候補(小カテゴリランキング)全く同様項目
    Public Shared AddItem_Jp_Rank_BTM_ID As Boolean
    Public Shared AddItem_Jp_Rank_BTM_Name As Boolean
    Public Shared AddItem_Jp_Rank_BTM_Rank As Boolean

    ''' <summary>
    ''' ProductGroup closes each region block. For Jp it is spelled with upper-case JP while the
    ''' other Jp fields use Jp; Visual Basic identifiers are case-insensitive, so code sees no
    ''' clash, but a reflection or string lookup by exact name would see the difference.
    ''' </summary>
    Public Shared AddItem_JP_ProductGroup As Boolean

    ''' <summary>
    ''' The US block has 50 switches: the layout shared by UK, DE, FR, CA and AU, plus LinkMnrate,
    ''' which otherwise appears only in the Jp block. It has no RegionCode, BUYNSELLprice, APT, EAN,
    ''' UPC or AmazonPrice switches.
    ''' </summary>
    Public Shared AddItem_US_NumberOfSellers As Boolean        '米国出品者数 
    Public Shared AddItem_US_Price As Boolean                   '米国底値 
    Public Shared AddItem_US_Shipping As Boolean
    Public Shared AddItem_US_AdultFlag As Boolean               '米国アダルト
    Public Shared AddItem_US_ProductName As Boolean        '米国商品名
    Public Shared AddItem_US_ManufactName As Boolean        '米国メーカー名
    Public Shared AddItem_US_ManufactModel As Boolean      '米国型番
    Public Shared AddItem_US_BrandName As Boolean          '米国ブランド名
    Public Shared AddItem_US_Thumbnail As Boolean              '米国画像有り_サムネイルが存在しな場合は「サムネイルなし」といれる
    Public Shared AddItem_US_Photo1 As Boolean
    Public Shared AddItem_US_CartPrice As Boolean              '米国カート価格
    Public Shared AddItem_US_CartShipping As Boolean           '<Shipping問題対応2016/4/12>
    Public Shared AddItem_US_PackageQuantity As Boolean        '米国PACKAGEQTY
    Public Shared AddItem_US_size_Weight As Boolean            '米国重量
    Public Shared AddItem_US_size_Height As Boolean
    Public Shared AddItem_US_size_Length As Boolean
    Public Shared AddItem_US_size_Width As Boolean
    Public Shared AddItem_US_ReleaseDate As Boolean            '<Publication Dateではない><媒体秤量>
    Public Shared AddItem_US_ListPrice As Boolean              '米国ListPice発売価格
    Public Shared AddItem_US_CartGetFlag As Boolean             '米国カート取得
    Public Shared AddItem_US_NumberOfSellers_MER As Boolean    '米国MER数
    Public Shared AddItem_US_NumberOfSellers_FBA As Boolean    '米国FBA数
    Public Shared AddItem_US_CartWinnerShipping As Boolean      '米国SHIPPING
    Public Shared AddItem_US_LinkMnrate As Boolean                  '＜20160406 del＞ '米国LinkMnrate
    Public Shared AddItem_US_lowest_jisya_Price As Boolean     '米国底値_自社
    Public Shared AddItem_US_lowest_jisya_Shipping As Boolean
    Public Shared AddItem_US_lowest_fba_Price As Boolean       '米国底値_FBA
    Public Shared AddItem_US_AmazonCateCommRate As Boolean     '米国カテゴリコミッション率
    Public Shared AddItem_US_AmazonFBAComm As Boolean          '米国棚入れ
    Public Shared AddItem_US_NumOfCartPossi_MER As Boolean      '米国MER出品数
    Public Shared AddItem_US_NumOfCartPossi_FBA As Boolean     '米国FBA出品数
    Public Shared AddItem_US_Platform As Boolean               '米国プラットフォーム 2013.12.31
    ''' <summary>
    ''' The US block, like Jp, places AmazonClosingFee just before the _2 group, and every block
    ''' that declares it uses the same position.
    ''' </summary>
    Public Shared AddItem_US_AmazonClosingFee As Boolean        '米国クロージングフィー
    Public Shared AddItem_US_Price_2 As Boolean
    Public Shared AddItem_US_Shipping_2 As Boolean
    Public Shared AddItem_US_lowest_jisya_Price_2 As Boolean
    Public Shared AddItem_US_lowest_jisya_Shipping_2 As Boolean
    Public Shared AddItem_US_lowest_fba_Price_2 As Boolean
    Public Shared AddItem_US_Price_3 As Boolean
    Public Shared AddItem_US_Shipping_3 As Boolean
    Public Shared AddItem_US_lowest_jisya_Price_3 As Boolean
    Public Shared AddItem_US_lowest_jisya_Shipping_3 As Boolean
    Public Shared AddItem_US_lowest_fba_Price_3 As Boolean

    '日本　BuyBox候補(大カテゴリランキング)全く同様項目
    Public Shared AddItem_US_Rank_TOP_ID As Boolean
    ''' <summary>
    ''' These US rank triplets follow the same TOP and BTM pattern as Jp; the field names, not the
    ''' group headings, show which region each belongs to.
    ''' </summary>
    Public Shared AddItem_US_Rank_TOP_Name As Boolean
    Public Shared AddItem_US_Rank_TOP_Rank As Boolean
    '日本　BuyBox候補(小カテゴリランキング)全く同様項目
    Public Shared AddItem_US_Rank_BTM_ID As Boolean
    Public Shared AddItem_US_Rank_BTM_Name As Boolean
    Public Shared AddItem_US_Rank_BTM_Rank As Boolean

    Public Shared AddItem_US_ProductGroup As Boolean


    ''' <summary>
    ''' UK has 49 switches, the common layout that DE, FR, CA and AU repeat name for name with only
    ''' the region code changed. It has no LinkMnrate, RegionCode, BUYNSELLprice or APT switches.
    ''' </summary>
    Public Shared AddItem_UK_NumberOfSellers As Boolean        '英国出品者数 
    Public Shared AddItem_UK_Price As Boolean                   '英国底値 
    Public Shared AddItem_UK_Shipping As Boolean
    Public Shared AddItem_UK_AdultFlag As Boolean               '英国アダルト
    Public Shared AddItem_UK_ProductName As Boolean        '英国商品名
    Public Shared AddItem_UK_ManufactName As Boolean        '英国メーカー名
    Public Shared AddItem_UK_ManufactModel As Boolean      '英国型番
    Public Shared AddItem_UK_BrandName As Boolean          '英国ブランド名
    Public Shared AddItem_UK_Thumbnail As Boolean              '英国画像有り_サムネイルが存在しな場合は「サムネイルなし」といれる
    Public Shared AddItem_UK_Photo1 As Boolean
    Public Shared AddItem_UK_CartPrice As Boolean              '英国カート価格
    Public Shared AddItem_UK_CartShipping As Boolean           '<Shipping問題対応2016/4/12>
    Public Shared AddItem_UK_PackageQuantity As Boolean        '英国PACKAGEQTY
    Public Shared AddItem_UK_size_Weight As Boolean            '英国重量
    Public Shared AddItem_UK_size_Height As Boolean
    Public Shared AddItem_UK_size_Length As Boolean
    Public Shared AddItem_UK_size_Width As Boolean
    Public Shared AddItem_UK_ReleaseDate As Boolean            '<Publication Dateではない><媒体秤量>
    Public Shared AddItem_UK_ListPrice As Boolean              '英国ListPice発売価格
    Public Shared AddItem_UK_CartGetFlag As Boolean             '英国カート取得
    Public Shared AddItem_UK_NumberOfSellers_MER As Boolean    '英国MER数
    Public Shared AddItem_UK_NumberOfSellers_FBA As Boolean    '英国FBA数
    Public Shared AddItem_UK_CartWinnerShipping As Boolean      '英国SHIPPING
    Public Shared AddItem_UK_lowest_jisya_Price As Boolean     '英国底値_自社
    Public Shared AddItem_UK_lowest_jisya_Shipping As Boolean
    Public Shared AddItem_UK_lowest_fba_Price As Boolean       '英国底値_FBA
    Public Shared AddItem_UK_AmazonCateCommRate As Boolean     '英国カテゴリコミッション率
    Public Shared AddItem_UK_AmazonFBAComm As Boolean          '英国棚入れ
    Public Shared AddItem_UK_NumOfCartPossi_MER As Boolean      '英国MER出品数
    Public Shared AddItem_UK_NumOfCartPossi_FBA As Boolean     '英国FBA出品数
    Public Shared AddItem_UK_Platform As Boolean               '英国プラットフォーム 2013.12.31
    Public Shared AddItem_UK_AmazonClosingFee As Boolean       '英国クロージングフィー
    Public Shared AddItem_UK_Price_2 As Boolean
    Public Shared AddItem_UK_Shipping_2 As Boolean
    Public Shared AddItem_UK_lowest_jisya_Price_2 As Boolean
    Public Shared AddItem_UK_lowest_jisya_Shipping_2 As Boolean
    Public Shared AddItem_UK_lowest_fba_Price_2 As Boolean
    Public Shared AddItem_UK_Price_3 As Boolean
    Public Shared AddItem_UK_Shipping_3 As Boolean
    Public Shared AddItem_UK_lowest_jisya_Price_3 As Boolean
    Public Shared AddItem_UK_lowest_jisya_Shipping_3 As Boolean
    Public Shared AddItem_UK_lowest_fba_Price_3 As Boolean

    '日本　BuyBox候補(大カテゴリランキング)全く同様項目
    Public Shared AddItem_UK_Rank_TOP_ID As Boolean
    Public Shared AddItem_UK_Rank_TOP_Name As Boolean
    Public Shared AddItem_UK_Rank_TOP_Rank As Boolean
    '日本　BuyBox候補(小カテゴリランキング)全く同様項目
    Public Shared AddItem_UK_Rank_BTM_ID As Boolean
    Public Shared AddItem_UK_Rank_BTM_Name As Boolean
    Public Shared AddItem_UK_Rank_BTM_Rank As Boolean

    Public Shared AddItem_UK_ProductGroup As Boolean


    ''' <summary>
    ''' DE matches the UK layout switch for switch, 49 in all. An item added to one of these regions
    ''' has no counterpart in the others unless it is declared there too.
    ''' </summary>
    Public Shared AddItem_DE_NumberOfSellers As Boolean        'ドイツ出品者数 
    Public Shared AddItem_DE_Price As Boolean                   'ドイツ底値 
    Public Shared AddItem_DE_Shipping As Boolean
    Public Shared AddItem_DE_AdultFlag As Boolean               'ドイツアダルト
    Public Shared AddItem_DE_ProductName As Boolean        'ドイツ商品名
    Public Shared AddItem_DE_ManufactName As Boolean        'ドイツメーカー名
    Public Shared AddItem_DE_ManufactModel As Boolean      'ドイツ型番
    Public Shared AddItem_DE_BrandName As Boolean          'ドイツブランド名
    Public Shared AddItem_DE_Thumbnail As Boolean          'ドイツ画像有り_サムネイルが存在しな場合は「サムネイルなし」といれる
    Public Shared AddItem_DE_Photo1 As Boolean
    Public Shared AddItem_DE_CartPrice As Boolean              'ドイツカート価格
    Public Shared AddItem_DE_CartShipping As Boolean           '<Shipping問題対応2016/4/12>
    Public Shared AddItem_DE_PackageQuantity As Boolean        'ドイツPACKAGEQTY
    Public Shared AddItem_DE_size_Weight As Boolean            'ドイツ重量
    Public Shared AddItem_DE_size_Height As Boolean
    Public Shared AddItem_DE_size_Length As Boolean
    Public Shared AddItem_DE_size_Width As Boolean
    Public Shared AddItem_DE_ReleaseDate As Boolean            '<Publication Dateではない><媒体秤量>
    Public Shared AddItem_DE_ListPrice As Boolean              'ドイツListPice発売価格
    Public Shared AddItem_DE_CartGetFlag As Boolean        'ドイツカート取得
    Public Shared AddItem_DE_NumberOfSellers_MER As Boolean    'ドイツMER数
    Public Shared AddItem_DE_NumberOfSellers_FBA As Boolean    'ドイツFBA数
    Public Shared AddItem_DE_CartWinnerShipping As Boolean     'ドイツSHIPPING
    Public Shared AddItem_DE_lowest_jisya_Price As Boolean     'ドイツ底値_自社
    Public Shared AddItem_DE_lowest_jisya_Shipping As Boolean
    Public Shared AddItem_DE_lowest_fba_Price As Boolean       'ドイツ底値_FBA
    Public Shared AddItem_DE_AmazonCateCommRate As Boolean     'ドイツカテゴリコミッション率
    Public Shared AddItem_DE_AmazonFBAComm As Boolean          'ドイツ棚入れ
    Public Shared AddItem_DE_NumOfCartPossi_MER As Boolean      'ドイツMER出品数
    Public Shared AddItem_DE_NumOfCartPossi_FBA As Boolean     'ドイツFBA出品数
    Public Shared AddItem_DE_Platform As Boolean               'ドイツプラットフォーム 2013.12.31
    Public Shared AddItem_DE_AmazonClosingFee As Boolean       'ドイツクロージングフィー
    Public Shared AddItem_DE_Price_2 As Boolean
    Public Shared AddItem_DE_Shipping_2 As Boolean
    Public Shared AddItem_DE_lowest_jisya_Price_2 As Boolean
    Public Shared AddItem_DE_lowest_jisya_Shipping_2 As Boolean
    Public Shared AddItem_DE_lowest_fba_Price_2 As Boolean
    Public Shared AddItem_DE_Price_3 As Boolean
    Public Shared AddItem_DE_Shipping_3 As Boolean
    Public Shared AddItem_DE_lowest_jisya_Price_3 As Boolean
    Public Shared AddItem_DE_lowest_jisya_Shipping_3 As Boolean
    Public Shared AddItem_DE_lowest_fba_Price_3 As Boolean

    '日本　BuyBox候補(大カテゴリランキング)全く同様項目
    Public Shared AddItem_DE_Rank_TOP_ID As Boolean
    Public Shared AddItem_DE_Rank_TOP_Name As Boolean
    Public Shared AddItem_DE_Rank_TOP_Rank As Boolean
    '日本　BuyBox候補(小カテゴリランキング)全く同様項目
    Public Shared AddItem_DE_Rank_BTM_ID As Boolean
    Public Shared AddItem_DE_Rank_BTM_Name As Boolean
    Public Shared AddItem_DE_Rank_BTM_Rank As Boolean

    Public Shared AddItem_DE_ProductGroup As Boolean

    ''' <summary>
    ''' FR repeats the same 49-switch layout as UK and DE, in the same order.
    ''' </summary>
    Public Shared AddItem_FR_NumberOfSellers As Boolean        'フランス出品者数 
    Public Shared AddItem_FR_Price As Boolean                   'フランス底値 
    Public Shared AddItem_FR_Shipping As Boolean
    Public Shared AddItem_FR_AdultFlag As Boolean               'フランスアダルト
    Public Shared AddItem_FR_ProductName As Boolean        'フランス商品名
    Public Shared AddItem_FR_ManufactName As Boolean        'フランスメーカー名
    Public Shared AddItem_FR_ManufactModel As Boolean      'フランス型番
    Public Shared AddItem_FR_BrandName As Boolean          'フランスブランド名
    Public Shared AddItem_FR_Thumbnail As Boolean              'フランス画像有り_サムネイルが存在しな場合は「サムネイルなし」といれる
    Public Shared AddItem_FR_Photo1 As Boolean
    Public Shared AddItem_FR_CartPrice As Boolean              'フランスカート価格
    Public Shared AddItem_FR_CartShipping As Boolean           '<Shipping問題対応2016/4/12>
    Public Shared AddItem_FR_PackageQuantity As Boolean        'フランスPACKAGEQTY
    Public Shared AddItem_FR_size_Weight As Boolean            'フランス重量
    Public Shared AddItem_FR_size_Height As Boolean
    Public Shared AddItem_FR_size_Length As Boolean
    Public Shared AddItem_FR_size_Width As Boolean
    Public Shared AddItem_FR_ReleaseDate As Boolean            '<Publication Dateではない><媒体秤量>
    Public Shared AddItem_FR_ListPrice As Boolean              'フランスListPice発売価格
    Public Shared AddItem_FR_CartGetFlag As Boolean           'フランスカート取得
    Public Shared AddItem_FR_NumberOfSellers_MER As Boolean    'フランスMER数
    Public Shared AddItem_FR_NumberOfSellers_FBA As Boolean    'フランスFBA数
    Public Shared AddItem_FR_CartWinnerShipping As Boolean      'フランスSHIPPING
    Public Shared AddItem_FR_lowest_jisya_Price As Boolean     'フランス底値_自社
    Public Shared AddItem_FR_lowest_jisya_Shipping As Boolean
    Public Shared AddItem_FR_lowest_fba_Price As Boolean       'フランス底値_FBA
    Public Shared AddItem_FR_AmazonCateCommRate As Boolean     'フランスカテゴリコミッション率
    Public Shared AddItem_FR_AmazonFBAComm As Boolean          'フランス棚入れ
    Public Shared AddItem_FR_NumOfCartPossi_MER As Boolean      'フランスMER出品数
    Public Shared AddItem_FR_NumOfCartPossi_FBA As Boolean     'フランスFBA出品数
    Public Shared AddItem_FR_Platform As Boolean               'フランスプラットフォーム 2013.12.31
    Public Shared AddItem_FR_AmazonClosingFee As Boolean       'フランスクロージングフィー
    Public Shared AddItem_FR_Price_2 As Boolean
    Public Shared AddItem_FR_Shipping_2 As Boolean
    Public Shared AddItem_FR_lowest_jisya_Price_2 As Boolean
    Public Shared AddItem_FR_lowest_jisya_Shipping_2 As Boolean
    Public Shared AddItem_FR_lowest_fba_Price_2 As Boolean
    Public Shared AddItem_FR_Price_3 As Boolean
    Public Shared AddItem_FR_Shipping_3 As Boolean
    Public Shared AddItem_FR_lowest_jisya_Price_3 As Boolean
    Public Shared AddItem_FR_lowest_jisya_Shipping_3 As Boolean
    Public Shared AddItem_FR_lowest_fba_Price_3 As Boolean

    '日本　BuyBox候補(大カテゴリランキング)全く同様項目
    Public Shared AddItem_FR_Rank_TOP_ID As Boolean
    Public Shared AddItem_FR_Rank_TOP_Name As Boolean
    Public Shared AddItem_FR_Rank_TOP_Rank As Boolean
    '日本　BuyBox候補(小カテゴリランキング)全く同様項目
    Public Shared AddItem_FR_Rank_BTM_ID As Boolean
    Public Shared AddItem_FR_Rank_BTM_Name As Boolean
    Public Shared AddItem_FR_Rank_BTM_Rank As Boolean

    Public Shared AddItem_FR_ProductGroup As Boolean


    ''' <summary>
    ''' CA repeats the same 49-switch layout as UK, DE and FR. Its Platform switch, like those of
    ''' the other non-Jp blocks, sits after NumOfCartPossi rather than among the product details.
    ''' </summary>
    Public Shared AddItem_CA_NumberOfSellers As Boolean        'カナダ出品者数 
    Public Shared AddItem_CA_Price As Boolean                   'カナダ底値 
    Public Shared AddItem_CA_Shipping As Boolean
    Public Shared AddItem_CA_AdultFlag As Boolean               'カナダアダルト
    Public Shared AddItem_CA_ProductName As Boolean        'カナダ商品名
    Public Shared AddItem_CA_ManufactName As Boolean        'カナダメーカー名
    Public Shared AddItem_CA_ManufactModel As Boolean      'カナダ型番
    Public Shared AddItem_CA_BrandName As Boolean          'カナダブランド名
    Public Shared AddItem_CA_Thumbnail As Boolean              'カナダ画像有り_サムネイルが存在しな場合は「サムネイルなし」といれる
    Public Shared AddItem_CA_Photo1 As Boolean
    Public Shared AddItem_CA_CartPrice As Boolean              'カナダカート価格
    Public Shared AddItem_CA_CartShipping As Boolean           '<Shipping問題対応2016/4/12>
    Public Shared AddItem_CA_PackageQuantity As Boolean        'カナダPACKAGEQTY
    Public Shared AddItem_CA_size_Weight As Boolean            'カナダ重量
    Public Shared AddItem_CA_size_Height As Boolean
    Public Shared AddItem_CA_size_Length As Boolean
    Public Shared AddItem_CA_size_Width As Boolean
    Public Shared AddItem_CA_ReleaseDate As Boolean            '<Publication Dateではない><媒体秤量>
    Public Shared AddItem_CA_ListPrice As Boolean              'カナダListPice発売価格
    Public Shared AddItem_CA_CartGetFlag As Boolean        'カナダカート取得
    Public Shared AddItem_CA_NumberOfSellers_MER As Boolean    'カナダMER数
    Public Shared AddItem_CA_NumberOfSellers_FBA As Boolean    'カナダFBA数
    Public Shared AddItem_CA_CartWinnerShipping As Boolean     'カナダSHIPPING
    Public Shared AddItem_CA_lowest_jisya_Price As Boolean     'カナダ底値_自社
    Public Shared AddItem_CA_lowest_jisya_Shipping As Boolean
    Public Shared AddItem_CA_lowest_fba_Price As Boolean       'カナダ底値_FBA
    Public Shared AddItem_CA_AmazonCateCommRate As Boolean     'カナダカテゴリコミッション率
    Public Shared AddItem_CA_AmazonFBAComm As Boolean          'カナダ棚入れ
    Public Shared AddItem_CA_NumOfCartPossi_MER As Boolean      'カナダMER出品数
    Public Shared AddItem_CA_NumOfCartPossi_FBA As Boolean     'カナダFBA出品数
    Public Shared AddItem_CA_Platform As Boolean               'カナダプラットフォーム 2013.12.31
    Public Shared AddItem_CA_AmazonClosingFee As Boolean       'カナダクロージングフィー
    Public Shared AddItem_CA_Price_2 As Boolean
    Public Shared AddItem_CA_Shipping_2 As Boolean
    Public Shared AddItem_CA_lowest_jisya_Price_2 As Boolean
    Public Shared AddItem_CA_lowest_jisya_Shipping_2 As Boolean
    Public Shared AddItem_CA_lowest_fba_Price_2 As Boolean
    Public Shared AddItem_CA_Price_3 As Boolean
    Public Shared AddItem_CA_Shipping_3 As Boolean
    Public Shared AddItem_CA_lowest_jisya_Price_3 As Boolean
    Public Shared AddItem_CA_lowest_jisya_Shipping_3 As Boolean
    Public Shared AddItem_CA_lowest_fba_Price_3 As Boolean

    '日本　BuyBox候補(大カテゴリランキング)全く同様項目
    Public Shared AddItem_CA_Rank_TOP_ID As Boolean
    Public Shared AddItem_CA_Rank_TOP_Name As Boolean
    Public Shared AddItem_CA_Rank_TOP_Rank As Boolean
    '日本　BuyBox候補(小カテゴリランキング)全く同様項目
    Public Shared AddItem_CA_Rank_BTM_ID As Boolean
    Public Shared AddItem_CA_Rank_BTM_Name As Boolean
    Public Shared AddItem_CA_Rank_BTM_Rank As Boolean

    Public Shared AddItem_CA_ProductGroup As Boolean

    ''' <summary>
    ''' IT has 52 switches: the UK layout plus EAN and UPC after ListPrice and AmazonPrice after
    ''' CartWinnerShipping. These are three names shared only with ES and MX.
    ''' </summary>
    Public Shared AddItem_IT_NumberOfSellers As Boolean        'イタリア出品者数 
    Public Shared AddItem_IT_Price As Boolean                   'イタリア底値 
    Public Shared AddItem_IT_Shipping As Boolean
    Public Shared AddItem_IT_AdultFlag As Boolean               'イタリアアダルト
    Public Shared AddItem_IT_ProductName As Boolean        'イタリア商品名
    Public Shared AddItem_IT_ManufactName As Boolean        'イタリアメーカー名
    Public Shared AddItem_IT_ManufactModel As Boolean      'イタリア型番
    Public Shared AddItem_IT_BrandName As Boolean          'イタリアブランド名
    Public Shared AddItem_IT_Thumbnail As Boolean              'イタリア画像有り_サムネイルが存在しな場合は「サムネイルなし」といれる
    Public Shared AddItem_IT_Photo1 As Boolean
    Public Shared AddItem_IT_CartPrice As Boolean              'イタリアカート価格
    Public Shared AddItem_IT_CartShipping As Boolean           '<Shipping問題対応2016/4/12>
    Public Shared AddItem_IT_PackageQuantity As Boolean        'イタリアPACKAGEQTY
    Public Shared AddItem_IT_size_Weight As Boolean            'イタリア重量
    Public Shared AddItem_IT_size_Height As Boolean
    Public Shared AddItem_IT_size_Length As Boolean
    Public Shared AddItem_IT_size_Width As Boolean
    Public Shared AddItem_IT_ReleaseDate As Boolean            '<Publication Dateではない><媒体秤量>
    Public Shared AddItem_IT_ListPrice As Boolean              'イタリアListPice発売価格
    Public Shared AddItem_IT_EAN As Boolean              'イタリアEAN
    Public Shared AddItem_IT_UPC As Boolean              'イタリアUPC
    Public Shared AddItem_IT_CartGetFlag As Boolean        'イタリアカート取得
    Public Shared AddItem_IT_NumberOfSellers_MER As Boolean    'イタリアMER数
    Public Shared AddItem_IT_NumberOfSellers_FBA As Boolean    'イタリアFBA数
    Public Shared AddItem_IT_CartWinnerShipping As Boolean     'イタリアSHIPPING
    Public Shared AddItem_IT_AmazonPrice As Boolean            'イタリアベアー
    Public Shared AddItem_IT_lowest_jisya_Price As Boolean     'イタリア底値_自社
    Public Shared AddItem_IT_lowest_jisya_Shipping As Boolean
    Public Shared AddItem_IT_lowest_fba_Price As Boolean       'イタリア底値_FBA
    Public Shared AddItem_IT_AmazonCateCommRate As Boolean     'イタリアカテゴリコミッション率
    Public Shared AddItem_IT_AmazonFBAComm As Boolean          'イタリア棚入れ
    Public Shared AddItem_IT_NumOfCartPossi_MER As Boolean      'イタリアMER出品数
    Public Shared AddItem_IT_NumOfCartPossi_FBA As Boolean     'イタリアFBA出品数
    Public Shared AddItem_IT_Platform As Boolean               'イタリアプラットフォーム 2013.12.31
    Public Shared AddItem_IT_AmazonClosingFee As Boolean       'イタリアクロージングフィー
    Public Shared AddItem_IT_Price_2 As Boolean
    Public Shared AddItem_IT_Shipping_2 As Boolean
    Public Shared AddItem_IT_lowest_jisya_Price_2 As Boolean
    Public Shared AddItem_IT_lowest_jisya_Shipping_2 As Boolean
    Public Shared AddItem_IT_lowest_fba_Price_2 As Boolean
    Public Shared AddItem_IT_Price_3 As Boolean
    Public Shared AddItem_IT_Shipping_3 As Boolean
    Public Shared AddItem_IT_lowest_jisya_Price_3 As Boolean
    Public Shared AddItem_IT_lowest_jisya_Shipping_3 As Boolean
    Public Shared AddItem_IT_lowest_fba_Price_3 As Boolean

    '日本　BuyBox候補(大カテゴリランキング)全く同様項目
    Public Shared AddItem_IT_Rank_TOP_ID As Boolean
    Public Shared AddItem_IT_Rank_TOP_Name As Boolean
    Public Shared AddItem_IT_Rank_TOP_Rank As Boolean
    '日本　BuyBox候補(小カテゴリランキング)全く同様項目
    Public Shared AddItem_IT_Rank_BTM_ID As Boolean
    Public Shared AddItem_IT_Rank_BTM_Name As Boolean
    Public Shared AddItem_IT_Rank_BTM_Rank As Boolean

    Public Shared AddItem_IT_ProductGroup As Boolean

    ''' <summary>
    ''' ES has the same 52 switches as IT, including EAN, UPC and AmazonPrice, in the same order.
    ''' </summary>
    Public Shared AddItem_ES_NumberOfSellers As Boolean        'スペイン出品者数 
    Public Shared AddItem_ES_Price As Boolean                   'スペイン底値 
    Public Shared AddItem_ES_Shipping As Boolean
    Public Shared AddItem_ES_AdultFlag As Boolean               'スペインアダルト
    Public Shared AddItem_ES_ProductName As Boolean        'スペイン商品名
    Public Shared AddItem_ES_ManufactName As Boolean        'スペインメーカー名
    Public Shared AddItem_ES_ManufactModel As Boolean      'スペイン型番
    Public Shared AddItem_ES_BrandName As Boolean          'スペインブランド名
    Public Shared AddItem_ES_Thumbnail As Boolean              'スペイン画像有り_サムネイルが存在しな場合は「サムネイルなし」といれる
    Public Shared AddItem_ES_Photo1 As Boolean
    Public Shared AddItem_ES_CartPrice As Boolean              'スペインカート価格
    Public Shared AddItem_ES_CartShipping As Boolean
    Public Shared AddItem_ES_PackageQuantity As Boolean        'スペインPACKAGEQTY
    Public Shared AddItem_ES_size_Weight As Boolean            'スペイン重量
    Public Shared AddItem_ES_size_Height As Boolean
    Public Shared AddItem_ES_size_Length As Boolean
    Public Shared AddItem_ES_size_Width As Boolean
    Public Shared AddItem_ES_ReleaseDate As Boolean            '<Publication Dateではない><媒体秤量>
    Public Shared AddItem_ES_ListPrice As Boolean              'スペインListPice発売価格
    Public Shared AddItem_ES_EAN As Boolean              'スペインEAN
    Public Shared AddItem_ES_UPC As Boolean              'スペインUPC
    Public Shared AddItem_ES_CartGetFlag As Boolean        'スペインカート取得
    Public Shared AddItem_ES_NumberOfSellers_MER As Boolean    'スペインMER数
    Public Shared AddItem_ES_NumberOfSellers_FBA As Boolean    'スペインFBA数
    Public Shared AddItem_ES_CartWinnerShipping As Boolean     'スペインSHIPPING
    Public Shared AddItem_ES_AmazonPrice As Boolean            'スペインベアー
    Public Shared AddItem_ES_lowest_jisya_Price As Boolean     'スペイン底値_自社
    Public Shared AddItem_ES_lowest_jisya_Shipping As Boolean
    Public Shared AddItem_ES_lowest_fba_Price As Boolean       'スペイン底値_FBA
    Public Shared AddItem_ES_AmazonCateCommRate As Boolean     'スペインカテゴリコミッション率
    Public Shared AddItem_ES_AmazonFBAComm As Boolean          'スペイン棚入れ
    Public Shared AddItem_ES_NumOfCartPossi_MER As Boolean      'スペインMER出品数
    Public Shared AddItem_ES_NumOfCartPossi_FBA As Boolean     'スペインFBA出品数
    Public Shared AddItem_ES_Platform As Boolean               'スペインプラットフォーム 2013.12.31
    Public Shared AddItem_ES_AmazonClosingFee As Boolean       'スペインクロージングフィー
    Public Shared AddItem_ES_Price_2 As Boolean
    Public Shared AddItem_ES_Shipping_2 As Boolean
    Public Shared AddItem_ES_lowest_jisya_Price_2 As Boolean
    Public Shared AddItem_ES_lowest_jisya_Shipping_2 As Boolean
    Public Shared AddItem_ES_lowest_fba_Price_2 As Boolean
    Public Shared AddItem_ES_Price_3 As Boolean
    Public Shared AddItem_ES_Shipping_3 As Boolean
    Public Shared AddItem_ES_lowest_jisya_Price_3 As Boolean
    Public Shared AddItem_ES_lowest_jisya_Shipping_3 As Boolean
    Public Shared AddItem_ES_lowest_fba_Price_3 As Boolean

    '日本　BuyBox候補(大カテゴリランキング)全く同様項目
    Public Shared AddItem_ES_Rank_TOP_ID As Boolean
    Public Shared AddItem_ES_Rank_TOP_Name As Boolean
    Public Shared AddItem_ES_Rank_TOP_Rank As Boolean
    '日本　BuyBox候補(小カテゴリランキング)全く同様項目
    Public Shared AddItem_ES_Rank_BTM_ID As Boolean
    Public Shared AddItem_ES_Rank_BTM_Name As Boolean
    Public Shared AddItem_ES_Rank_BTM_Rank As Boolean

    Public Shared AddItem_ES_ProductGroup As Boolean

    ''' <summary>
    ''' MX mirrors IT and ES with the same 52 switches, including EAN, UPC and AmazonPrice.
    ''' </summary>
    Public Shared AddItem_MX_NumberOfSellers As Boolean        'メキシコ出品者数 
    Public Shared AddItem_MX_Price As Boolean                   'メキシコ底値 
    Public Shared AddItem_MX_Shipping As Boolean
    Public Shared AddItem_MX_AdultFlag As Boolean               'メキシコアダルト
    Public Shared AddItem_MX_ProductName As Boolean        'メキシコ商品名
    Public Shared AddItem_MX_ManufactName As Boolean        'メキシコメーカー名
    Public Shared AddItem_MX_ManufactModel As Boolean      'メキシコ型番
    Public Shared AddItem_MX_BrandName As Boolean          'メキシコブランド名
    Public Shared AddItem_MX_Thumbnail As Boolean          'メキシコ画像有り_サムネイルが存在しな場合は「サムネイルなし」といれる
    Public Shared AddItem_MX_Photo1 As Boolean
    Public Shared AddItem_MX_CartPrice As Boolean              'メキシコカート価格
    Public Shared AddItem_MX_CartShipping As Boolean
    Public Shared AddItem_MX_PackageQuantity As Boolean        'メキシコPACKAGEQTY
    Public Shared AddItem_MX_size_Weight As Boolean            'メキシコ重量
    Public Shared AddItem_MX_size_Height As Boolean
    Public Shared AddItem_MX_size_Length As Boolean
    Public Shared AddItem_MX_size_Width As Boolean
    Public Shared AddItem_MX_ReleaseDate As Boolean            '<Publication Dateではない><媒体秤量>
    Public Shared AddItem_MX_ListPrice As Boolean              'メキシコListPice発売価格
    Public Shared AddItem_MX_EAN As Boolean              'メキシコEAN
    Public Shared AddItem_MX_UPC As Boolean              'メキシコUPC
    Public Shared AddItem_MX_CartGetFlag As Boolean        'メキシコカート取得
    Public Shared AddItem_MX_NumberOfSellers_MER As Boolean    'メキシコMER数
    Public Shared AddItem_MX_NumberOfSellers_FBA As Boolean    'メキシコFBA数
    Public Shared AddItem_MX_CartWinnerShipping As Boolean     'メキシコSHIPPING
    Public Shared AddItem_MX_AmazonPrice As Boolean            'メキシコベアー
    Public Shared AddItem_MX_lowest_jisya_Price As Boolean     'メキシコ底値_自社
    Public Shared AddItem_MX_lowest_jisya_Shipping As Boolean
    Public Shared AddItem_MX_lowest_fba_Price As Boolean       'メキシコ底値_FBA
    Public Shared AddItem_MX_AmazonCateCommRate As Boolean     'メキシコカテゴリコミッション率
    Public Shared AddItem_MX_AmazonFBAComm As Boolean          'メキシコ棚入れ
    Public Shared AddItem_MX_NumOfCartPossi_MER As Boolean      'メキシコMER出品数
    Public Shared AddItem_MX_NumOfCartPossi_FBA As Boolean     'メキシコFBA出品数
    Public Shared AddItem_MX_Platform As Boolean               'メキシコプラットフォーム 2013.12.31
    Public Shared AddItem_MX_AmazonClosingFee As Boolean       'メキシコクロージングフィー
    Public Shared AddItem_MX_Price_2 As Boolean
    Public Shared AddItem_MX_Shipping_2 As Boolean
    Public Shared AddItem_MX_lowest_jisya_Price_2 As Boolean
    Public Shared AddItem_MX_lowest_jisya_Shipping_2 As Boolean
    Public Shared AddItem_MX_lowest_fba_Price_2 As Boolean
    Public Shared AddItem_MX_Price_3 As Boolean
    Public Shared AddItem_MX_Shipping_3 As Boolean
    Public Shared AddItem_MX_lowest_jisya_Price_3 As Boolean
    Public Shared AddItem_MX_lowest_jisya_Shipping_3 As Boolean
    Public Shared AddItem_MX_lowest_fba_Price_3 As Boolean

    '日本　BuyBox候補(大カテゴリランキング)全く同様項目
    Public Shared AddItem_MX_Rank_TOP_ID As Boolean
    Public Shared AddItem_MX_Rank_TOP_Name As Boolean
    Public Shared AddItem_MX_Rank_TOP_Rank As Boolean
    '日本　BuyBox候補(小カテゴリランキング)全く同様項目
    Public Shared AddItem_MX_Rank_BTM_ID As Boolean
    Public Shared AddItem_MX_Rank_BTM_Name As Boolean
    Public Shared AddItem_MX_Rank_BTM_Rank As Boolean
    Public Shared AddItem_MX_ProductGroup As Boolean

    ''' <summary>
    ''' CN is the smallest block, at 43 switches. It declares no NumberOfSellers_MER or _FBA,
    ''' CartWinnerShipping, NumOfCartPossi_MER or _FBA, or AmazonClosingFee, so those names have no
    ''' CN counterpart to set or read.
    ''' </summary>
    Public Shared AddItem_CN_NumberOfSellers As Boolean        '中国出品者数 
    Public Shared AddItem_CN_Price As Boolean                   '中国底値 
    Public Shared AddItem_CN_Shipping As Boolean
    Public Shared AddItem_CN_AdultFlag As Boolean               '中国アダルト
    Public Shared AddItem_CN_ProductName As Boolean        '中国商品名
    Public Shared AddItem_CN_ManufactName As Boolean        '中国メーカー名
    Public Shared AddItem_CN_ManufactModel As Boolean      '中国型番
    Public Shared AddItem_CN_BrandName As Boolean          '中国ブランド名
    Public Shared AddItem_CN_Thumbnail As Boolean              '中国画像有り_サムネイルが存在しな場合は「サムネイルなし」といれる
    Public Shared AddItem_CN_Photo1 As Boolean
    Public Shared AddItem_CN_CartPrice As Boolean              '中国カート価格
    Public Shared AddItem_CN_CartShipping As Boolean           '<Shipping問題対応2016/4/12>
    Public Shared AddItem_CN_PackageQuantity As Boolean        '中国PACKAGEQTY
    Public Shared AddItem_CN_size_Weight As Boolean            '中国重量
    Public Shared AddItem_CN_size_Height As Boolean
    Public Shared AddItem_CN_size_Length As Boolean
    Public Shared AddItem_CN_size_Width As Boolean
    Public Shared AddItem_CN_ReleaseDate As Boolean            '<Publication Dateではない><媒体秤量>
    Public Shared AddItem_CN_ListPrice As Boolean              '中国ListPice発売価格
    Public Shared AddItem_CN_CartGetFlag As Boolean        '中国カート取得
    ''' <summary>
    ''' After CartGetFlag, CN goes straight to the lowest_jisya switches, where the other blocks
    ''' place the MER and FBA seller counts and CartWinnerShipping.
    ''' </summary>
    Public Shared AddItem_CN_lowest_jisya_Price As Boolean     '中国底値_自社
    Public Shared AddItem_CN_lowest_jisya_Shipping As Boolean
    Public Shared AddItem_CN_lowest_fba_Price As Boolean       '中国底値_FBA
    Public Shared AddItem_CN_AmazonCateCommRate As Boolean     '中国カテゴリコミッション率
    Public Shared AddItem_CN_AmazonFBAComm As Boolean          '中国棚入れ
    Public Shared AddItem_CN_Platform As Boolean               '中国プラットフォーム 2013.12.31
    Public Shared AddItem_CN_Price_2 As Boolean
    Public Shared AddItem_CN_Shipping_2 As Boolean
    Public Shared AddItem_CN_lowest_jisya_Price_2 As Boolean
    Public Shared AddItem_CN_lowest_jisya_Shipping_2 As Boolean
    Public Shared AddItem_CN_lowest_fba_Price_2 As Boolean
    Public Shared AddItem_CN_Price_3 As Boolean
    Public Shared AddItem_CN_Shipping_3 As Boolean
    Public Shared AddItem_CN_lowest_jisya_Price_3 As Boolean
    Public Shared AddItem_CN_lowest_jisya_Shipping_3 As Boolean
    Public Shared AddItem_CN_lowest_fba_Price_3 As Boolean

    '日本　BuyBox候補(大カテゴリランキング)全く同様項目
    Public Shared AddItem_CN_Rank_TOP_ID As Boolean
    Public Shared AddItem_CN_Rank_TOP_Name As Boolean
    Public Shared AddItem_CN_Rank_TOP_Rank As Boolean
    '日本　BuyBox候補(小カテゴリランキング)全く同様項目
    Public Shared AddItem_CN_Rank_BTM_ID As Boolean
    Public Shared AddItem_CN_Rank_BTM_Name As Boolean
    Public Shared AddItem_CN_Rank_BTM_Rank As Boolean

    Public Shared AddItem_CN_ProductGroup As Boolean

    ''' <summary>
    ''' AU returns to the 49-switch UK layout, including the MER and FBA counts and AmazonClosingFee
    ''' that CN does not declare.
    ''' </summary>
    Public Shared AddItem_AU_NumberOfSellers As Boolean        'オーストラリア出品者数 
    Public Shared AddItem_AU_Price As Boolean                   'オーストラリア底値 
    Public Shared AddItem_AU_Shipping As Boolean
    Public Shared AddItem_AU_AdultFlag As Boolean               'オーストラリアアダルト
    Public Shared AddItem_AU_ProductName As Boolean        'オーストラリア商品名
    Public Shared AddItem_AU_ManufactName As Boolean        'オーストラリアメーカー名
    Public Shared AddItem_AU_ManufactModel As Boolean      'オーストラリア型番
    Public Shared AddItem_AU_BrandName As Boolean          'オーストラリアブランド名
    Public Shared AddItem_AU_Thumbnail As Boolean              'オーストラリア画像有り_サムネイルが存在しな場合は「サムネイルなし」といれる
    Public Shared AddItem_AU_Photo1 As Boolean
    Public Shared AddItem_AU_CartPrice As Boolean              'オーストラリアカート価格
    Public Shared AddItem_AU_CartShipping As Boolean           '<Shipping問題対応2016/4/12>
    Public Shared AddItem_AU_PackageQuantity As Boolean        'オーストラリアPACKAGEQTY
    Public Shared AddItem_AU_size_Weight As Boolean            'オーストラリア重量
    Public Shared AddItem_AU_size_Height As Boolean
    Public Shared AddItem_AU_size_Length As Boolean
    Public Shared AddItem_AU_size_Width As Boolean
    Public Shared AddItem_AU_ReleaseDate As Boolean            '<Publication Dateではない><媒体秤量>
    Public Shared AddItem_AU_ListPrice As Boolean              'オーストラリアListPice発売価格
    Public Shared AddItem_AU_CartGetFlag As Boolean        'オーストラリアカート取得
    Public Shared AddItem_AU_NumberOfSellers_MER As Boolean    'オーストラリアMER数
    Public Shared AddItem_AU_NumberOfSellers_FBA As Boolean    'オーストラリアFBA数
    Public Shared AddItem_AU_CartWinnerShipping As Boolean     'オーストラリアSHIPPING
    Public Shared AddItem_AU_lowest_jisya_Price As Boolean     'オーストラリア底値_自社
    Public Shared AddItem_AU_lowest_jisya_Shipping As Boolean
    Public Shared AddItem_AU_lowest_fba_Price As Boolean       'オーストラリア底値_FBA
    Public Shared AddItem_AU_AmazonCateCommRate As Boolean     'オーストラリアカテゴリコミッション率
    Public Shared AddItem_AU_AmazonFBAComm As Boolean          'オーストラリア棚入れ
    Public Shared AddItem_AU_NumOfCartPossi_MER As Boolean      'オーストラリアMER出品数
    Public Shared AddItem_AU_NumOfCartPossi_FBA As Boolean     'オーストラリアFBA出品数
    Public Shared AddItem_AU_Platform As Boolean               'オーストラリアプラットフォーム 2013.12.31
    Public Shared AddItem_AU_AmazonClosingFee As Boolean       'オーストラリアクロージングフィー
    Public Shared AddItem_AU_Price_2 As Boolean
    Public Shared AddItem_AU_Shipping_2 As Boolean
    Public Shared AddItem_AU_lowest_jisya_Price_2 As Boolean
    Public Shared AddItem_AU_lowest_jisya_Shipping_2 As Boolean
    Public Shared AddItem_AU_lowest_fba_Price_2 As Boolean
    Public Shared AddItem_AU_Price_3 As Boolean
    Public Shared AddItem_AU_Shipping_3 As Boolean
    Public Shared AddItem_AU_lowest_jisya_Price_3 As Boolean
    Public Shared AddItem_AU_lowest_jisya_Shipping_3 As Boolean
    Public Shared AddItem_AU_lowest_fba_Price_3 As Boolean

    '日本　BuyBox候補(大カテゴリランキング)全く同様項目
    Public Shared AddItem_AU_Rank_TOP_ID As Boolean
    Public Shared AddItem_AU_Rank_TOP_Name As Boolean
    Public Shared AddItem_AU_Rank_TOP_Rank As Boolean
    '日本　BuyBox候補(小カテゴリランキング)全く同様項目
    Public Shared AddItem_AU_Rank_BTM_ID As Boolean
    Public Shared AddItem_AU_Rank_BTM_Name As Boolean
    Public Shared AddItem_AU_Rank_BTM_Rank As Boolean

    Public Shared AddItem_AU_ProductGroup As Boolean
    '-----------------------------------------------------

    Public Shared AddItem_Jp_Seq(81) As String

    ''' <summary>
    ''' Visual Basic array declarations give the upper bound, not the length. AddItem_Jp_Seq above,
    ''' with bound 81, has 82 slots indexed 0 through 81, and this one, with bound 535, has 536
    ''' slots indexed 0 through 535. Every slot starts as Nothing, and writing index 536 here throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Shared AddItem_Wld_Seq(535) As String

    ''' <summary>
    ''' Starts False and is not reset anywhere here, so once set to True it stays True for the rest
    ''' of the process until some code clears it.
    ''' </summary>
    Public Shared pubCanceled As Boolean = False

End Class
End Namespace
