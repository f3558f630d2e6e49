-- Lantek database (LANTEK): customer requests, Lantek quotations and their nests/parts, planning,
-- and the Lantek system's own tables that DrameVia reads (nests, manufacturing orders, parts, machines).

CREATE TABLE dbo.TSACMUSTALEP (
    MUSTALREFNO int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    MUSTALNO nvarchar(20) NULL,
    MUSTALTARIH datetime NULL,
    MUSTALCARKOD nvarchar(35) NULL,
    MUSTALCARUNVAN nvarchar(200) NULL,
    MUSTALYETKILI nvarchar(100) NULL,
    MUSTALKARTTIPI nvarchar(20) NULL,
    MUSTALEPOSTA nvarchar(100) NULL,
    MUSTALTIPI nvarchar(50) NULL,
    MUSTALSEKLI nvarchar(50) NULL,
    MUSTALNOT nvarchar(max) NULL,
    MUSTALKAYNAKLI bit NULL DEFAULT (0),
    MUSTALSHOP bit NULL DEFAULT (0),
    MUSTALKUMLAMA bit NULL DEFAULT (0),
    MUSTALTALASLI bit NULL DEFAULT (0),
    MUSTALSILINDIR bit NULL DEFAULT (0),
    MUSTALAKTKOD nvarchar(40) NULL,
    MUSTALAKTSIRANO int NULL,
    MUSTALEKLEYEN nvarchar(40) NULL,
    MUSTALEKLEMETAR datetime NULL,
    MUSTALGUNCELLEYEN nvarchar(40) NULL,
    MUSTALGUNCELLEMETAR datetime NULL
)
GO

CREATE TABLE dbo.TSACMUSTALHAR (
    MUSTALHARID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    MUSTALHARNO nvarchar(20) NULL,
    MUSTALHARDURUM nvarchar(100) NULL,
    MUSTALHARTAR datetime NULL,
    MUSTALHARKULKOD nvarchar(40) NULL,
    MUSTALHARKULADI nvarchar(100) NULL,
    MUSTALHARACIKLAMA nvarchar(max) NULL
)
GO

CREATE TABLE dbo.TSACLANTEKFIS (
    LANTEKFISID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    LANTEKFISTAR datetime NULL,
    LANTEKFISTALEPNO nvarchar(20) NULL,
    LANTEKFISCARKOD nvarchar(35) NULL,
    LANTEKFISCARUNVAN nvarchar(200) NULL,
    LANTEKFISSATKOD nvarchar(35) NULL,
    LANTEKFISDURUM nvarchar(50) NULL,
    LANTEKFISJOBREF nvarchar(100) NULL,
    LANTEKFISISADI nvarchar(200) NULL,
    LANTEKDOSYAADI nvarchar(500) NULL,
    LANTEKFISTIP nvarchar(50) NULL,
    LANTEKFISISKARTAFLAG bit NULL DEFAULT (0),
    LANTEKFISEKLEYEN nvarchar(40) NULL,
    LANTEKFISEKLEMETAR datetime NULL,
    LANTEKFISGUNCELLEYEN nvarchar(40) NULL,
    LANTEKFISGUNCELLEMETAR datetime NULL
)
GO

-- Nest lines of a Lantek quotation: the nest SELECT's columns under their aliases, and ISKARTA2
-- (each nest's reject weight, which "Iskarta Ekle" moves).
CREATE TABLE dbo.TSACLANTEKHAR (
    LANTEKHARID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    LANTEKHARFISID int NULL,
    LANTEKHARTALEPNO nvarchar(20) NULL,
    RecID int NULL,
    JobRef nvarchar(100) NULL,
    NstRef nvarchar(100) NULL,
    Quantity int NULL,
    Makine nvarchar(50) NULL,
    OprRef nvarchar(50) NULL,
    Kalite nvarchar(50) NULL,
    [Kalınlık] float NULL,
    SProfit float NULL,
    SProfitS float NULL,
    SXMax float NULL,
    SYMax float NULL,
    CNC nvarchar(255) NULL,
    NOrder int NULL,
    ShtRef nvarchar(100) NULL,
    Uzunluk float NULL,
    [Genişlik] float NULL,
    SWeight float NULL,
    SUWeight float NULL,
    ETime float NULL,
    TOPKULSAC float NULL,
    HURDA float NULL,
    SAAT nvarchar(30) NULL,
    TSure float NULL,
    ISKARTA decimal(28,4) NULL,
    MState int NULL,
    SMSQuant int NULL,
    FFName nvarchar(500) NULL,
    ISKARTA2 decimal(28,4) NULL
)
GO

-- Part lines of a Lantek quotation: the parts SELECT's columns under their aliases.
CREATE TABLE dbo.TSACLANTEKPARHAR (
    LANTEKPARHARID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    LANTEKPARHARFISID int NULL,
    DIS_JobRef nvarchar(100) NULL,
    SURE nvarchar(30) NULL,
    TOPLAMSURE float NULL,
    NstRef nvarchar(100) NULL,
    KULORANI float NULL,
    BRUT float NULL,
    TOPLAMNET float NULL,
    TOPLAMBRUT float NULL,
    MnORef nvarchar(100) NULL,
    PrdRef nvarchar(200) NULL,
    PrdRefNo nvarchar(100) NULL,
    RQ int NULL,
    Weight float NULL,
    DIS_NQ int NULL,
    WrkRef nvarchar(50) NULL,
    OprRef nvarchar(50) NULL,
    DIS_MatRef nvarchar(50) NULL,
    DIS_Thickness float NULL,
    IOrder int NULL,
    Quantity int NULL,
    RecID int NULL,
    DIS_CreationM nvarchar(50) NULL,
    MState1 int NULL,
    MState3 int NULL,
    DIS_Length float NULL,
    DIS_Width float NULL,
    DIS_CutPerim float NULL,
    OTime float NULL,
    DIS_RectArea float NULL,
    DIS_ExtArea float NULL,
    Image nvarchar(500) NULL,
    DIS_Area float NULL,
    DIS_ExtWeight float NULL,
    DIS_RectWeight float NULL,
    ADET int NULL
)
GO

CREATE TABLE dbo.TSACPLNTEK (
    PLNTEKID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    PLNTEKREFNO int NULL,
    PLNTEKSIRANO int NULL,
    PLNTEKPARCANO nvarchar(100) NULL,
    PLNTEKMARKA nvarchar(100) NULL,
    PLNTEKISLEM nvarchar(100) NULL,
    PLNTEKKALINLIK float NULL,
    PLNTEKKALITE nvarchar(50) NULL,
    PLNTEKMIKTAR float NULL,
    PLNTEKMIKTAR2 float NULL,
    PLNTEKMIKTAR3 float NULL,
    PLNTEKTERMINTAR datetime NULL,
    PLNTEKSURE nvarchar(20) NULL,
    PLNTEKGENISLIK float NULL,
    PLNTEKUZUNLUK float NULL,
    PLNTEKTAR datetime NULL,
    PLNTEKDURUM nvarchar(50) NULL,
    PLNTEKCARKOD nvarchar(35) NULL,
    PLNTEKCARUNVAN nvarchar(200) NULL,
    PLNTEKKARTTIPI nvarchar(20) NULL,
    PLNTEKLANTEKNAME nvarchar(200) NULL,
    PLNTEKLANTEKID int NULL,
    PLNTEKNOT nvarchar(max) NULL,
    PLNTEKDOSYAADI nvarchar(500) NULL,
    PLNTEKTEKLIFNO int NULL,
    PLNTEKMUSTALNO nvarchar(20) NULL,
    PLNTEKCIZIMTAR datetime NULL,
    PLNTEKEKLEYEN nvarchar(40) NULL,
    PLNTEKEKLEMETAR datetime NULL,
    PLNTEKGUNCELLEYEN nvarchar(40) NULL,
    PLNTEKGUNCELLEMETAR datetime NULL
)
GO

CREATE TABLE dbo.TSACPLNSURE (
    PLNSUREID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    PLNSUREREFNO int NULL,
    PLNSURETEZGAH int NULL,
    PLNSUREZAMAN decimal(18,2) NULL,
    PLNSUREFIYAT decimal(18,2) NULL,
    PLNSURETUTAR decimal(18,2) NULL,
    PLNMAKKOD nvarchar(40) NULL,
    PLNSUREBASLANGIC datetime NULL,
    PLNSUREBITIS datetime NULL
)
GO

CREATE TABLE dbo.TeklifDetay (
    TeklifDetayID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    TeklifNo int NULL,
    ImagePath nvarchar(500) NULL,
    Kalinlik float NULL,
    Islem nvarchar(100) NULL,
    Matref nvarchar(50) NULL,
    Adet int NULL
)
GO

-- Lantek system tables (read only by DrameVia)

-- nests
CREATE TABLE dbo.DIS_NEST_NEST_00000100 (
    RecID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    NstRef nvarchar(100) NULL,
    JobRef nvarchar(100) NULL,
    NCategory int NULL DEFAULT (1),
    Quantity int NULL,
    WrkRef nvarchar(50) NULL,
    OprRef nvarchar(50) NULL,
    MatRef nvarchar(50) NULL,
    SThickness float NULL,
    SProfit float NULL,
    SProfitS float NULL,
    SXMax float NULL,
    SYMax float NULL,
    CNC nvarchar(255) NULL,
    NOrder int NULL,
    ShtRef nvarchar(100) NULL,
    SLength float NULL,
    SWidth float NULL,
    SWeight float NULL,
    SUWeight float NULL,
    ETime float NULL,
    MState int NULL,
    SMSQuant int NULL
)
GO

-- parts placed on nests
CREATE TABLE dbo.DIS_NEST_NEST_00000500 (
    RecID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    NstRef nvarchar(100) NULL,
    MnORef nvarchar(100) NULL,
    Quantity int NULL
)
GO

-- operations (machines)
CREATE TABLE dbo.MMNN_OOPP_00000100 (
    RecID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    WrkRef nvarchar(50) NULL,
    OprRef nvarchar(50) NULL,
    Dsc nvarchar(200) NULL
)
GO

-- manufacturing orders
CREATE TABLE dbo.MMNN_MMOO_00000100 (
    RecID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    MnORef nvarchar(100) NULL,
    MState int NULL
)
GO

-- manufacturing order operations
CREATE TABLE dbo.MMNN_MMOO_00000300 (
    RecID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    MnORef nvarchar(100) NULL,
    PrdRef nvarchar(200) NULL,
    PrdRefDst nvarchar(200) NULL,
    DIS_JobRef nvarchar(100) NULL,
    RQ int NULL,
    DIS_NQ int NULL,
    WrkRef nvarchar(50) NULL,
    OprRef nvarchar(50) NULL,
    DIS_MatRef nvarchar(50) NULL,
    DIS_Thickness float NULL,
    IOrder int NULL,
    Quantity int NULL,
    MState int NULL,
    DIS_Is2DSOp int NULL DEFAULT (1),
    IsOutsourcing int NULL DEFAULT (0)
)
GO

-- product operation times
CREATE TABLE dbo.MMNN_PPOO_00000200 (
    RecID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    PrdRef nvarchar(200) NULL,
    OTime float NULL
)
GO

-- products (parts)
CREATE TABLE dbo.PPRR_PPRR_00000100 (
    RecID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    PrdRef nvarchar(200) NULL,
    Weight float NULL,
    DIS_CreationM nvarchar(50) NULL,
    DIS_Length float NULL,
    DIS_Width float NULL,
    DIS_CutPerim float NULL,
    DIS_RectArea float NULL,
    DIS_ExtArea float NULL,
    Image nvarchar(500) NULL,
    DIS_Area float NULL,
    DIS_ExtWeight float NULL,
    DIS_RectWeight float NULL
)
GO

-- files attached to Lantek records
CREATE TABLE dbo.SYST_OWND_00000100 (
    RecID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    RecordID int NULL,
    TblRef nvarchar(100) NULL,
    DocDsc nvarchar(100) NULL,
    FFName nvarchar(500) NULL
)
GO
