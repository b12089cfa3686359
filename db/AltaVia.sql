-- Database AltaVia for SQL Server, written for this program: the base schema as it stands before the
-- dated blocks of src/Mdls_Update.vb (the program applies them at start-up; they add columns, keys,
-- SUB_Child rows 1971/1811/1301/1981, the view V_Dializ_Kala, D_Nobat, Get_List_Full, Get_List, FindSmsName,
-- Get_Emtiaz and S_Costume_MSH), the functions, views and procedure the program's SQL calls, the lookup
-- rows of SUB_Child and the first user (admin / 1234).
CREATE TABLE Setting (Code_Set int NOT NULL CONSTRAINT PK_Setting PRIMARY KEY, Titr_Report varchar(100) NULL,
 Company_Desc varchar(200) NULL, Company_ADD varchar(200) NULL, Date_Set datetime NULL, Back_Dir varchar(250) NULL,
 Back_Auto bit NOT NULL DEFAULT 0, Back_Sub bit NOT NULL DEFAULT 0, Back_Client bit NOT NULL DEFAULT 0, Back_Enc bit NOT NULL DEFAULT 0,
 Back_Pass varchar(200) NULL, Num_Set int NULL, UPD11 varchar(50) NULL, UPV12 varchar(50) NULL, Company_Logo image NULL)
CREATE TABLE SUB_Child (ID_SC int NOT NULL CONSTRAINT PK_SUB_Child PRIMARY KEY, Num_SC int NULL, Noe_SC int NULL, Name_SC varchar(100) NULL, xID int NULL)
CREATE TABLE User_Setting (Code_User int NOT NULL CONSTRAINT PK_User_Setting PRIMARY KEY, Name_User varchar(50) NOT NULL,
 Pass varchar(200) NULL, ID_S varchar(200) NULL, En_H varchar(max) NULL, EN_M varchar(max) NULL, EN_S varchar(max) NULL,
 PLW varchar(max) NULL, LVU varchar(100) NULL, Tel_User varchar(11) NULL, Mobile_User varchar(12) NULL, Email_User varchar(50) NULL,
 Date_User varchar(10) NULL, Pic_User image NULL, BGN tinyint NOT NULL CONSTRAINT DF_User_Setting_BGN DEFAULT 1)
CREATE TABLE User_Opr (ID_SU int IDENTITY(1,1) NOT NULL CONSTRAINT PK_User_Opr PRIMARY KEY, Code_User int NULL, DTF varchar(10) NULL,
 Name_Com varchar(50) NULL, Noe_SU tinyint NULL, Time_SU datetime NULL, Code_SU int NULL, Matn_SU varchar(250) NULL)
CREATE TABLE T_Doctor (Code_Dr int NOT NULL CONSTRAINT PK_T_Doctor PRIMARY KEY, Name_Dr varchar(50) NULL, Fame_Dr varchar(50) NULL,
 Nezam varchar(10) NULL, Code_SL_Onvan int NULL, Code_SL_Takhasos int NULL, Mobile varchar(11) NULL, Email varchar(50) NULL,
 ADD_Dr varchar(100) NULL, Tel_Dr varchar(11) NULL, Hosbital varchar(100) NULL, Tel_Hb varchar(11) NULL, Matn varchar(150) NULL,
 BGN tinyint NULL, Code_User int NULL, Date_Update datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE T_Hosbital (Code_HB int NOT NULL CONSTRAINT PK_T_Hosbital PRIMARY KEY, Name_HB varchar(50) NULL, Rais varchar(50) NULL,
 Code_SL_NoeHB int NULL, Email varchar(50) NULL, Site varchar(50) NULL, Code_SL_City int NULL, IS_Peyvand bit NULL, IS_Dializ bit NULL,
 ADD_HB varchar(100) NULL, Tel_HB varchar(11) NULL, Tel_Hb2 varchar(11) NULL, Fax_HB varchar(11) NULL,
 BGN tinyint NULL, Code_User int NULL, Date_Update datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE T_Contact (Code_TC int NOT NULL CONSTRAINT PK_T_Contact PRIMARY KEY, Name_TC varchar(50) NULL, Rais varchar(50) NULL,
 Code_SL_NoeHB int NULL, Email varchar(50) NULL, Site varchar(50) NULL, ADD_TC varchar(100) NULL, Tel_TC varchar(11) NULL,
 Tel_TC2 varchar(11) NULL, Fax_TC varchar(11) NULL, BGN tinyint NULL, Code_User int NULL, Date_Update datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE T_Bimaran (Code_M int NOT NULL CONSTRAINT PK_T_Bimaran PRIMARY KEY, Name_M varchar(50) NULL, Fame_M varchar(50) NULL,
 Date_M varchar(10) NULL, Jensiat tinyint NULL, Code_SL_Meliat int NULL, Code_SL_City int NULL, Code_Meli varchar(12) NULL,
 Name_Father varchar(50) NULL, Code_Shenasname varchar(15) NULL, Mohal_Tavalod varchar(30) NULL, Date_Tavalod varchar(10) NULL,
 Tel_Home varchar(11) NULL, Tel_Jop varchar(11) NULL, Mobile varchar(11) NULL, Tel_Em varchar(11) NULL, Matn varchar(1000) NULL,
 Code_SH_Hesab varchar(20) NULL, Code_SL_VDializ int NULL, Code_SL_Poshesh int NULL, Code_SL_Jop int NULL, Code_SL_Tahsilat int NULL,
 Code_SL_Maskan int NULL, Code_SL_Tahol int NULL, Num_Afrad tinyint NULL, Code_SL_Bime int NULL, Code_Bime varchar(15) NULL,
 Code_SL_BimeTakmili int NULL, Code_SL_Jop_P int NULL, Code_SL_Jop_H int NULL, Code_SL_Tahsilat_H int NULL, ADD_Home varchar(100) NULL,
 ADD_Jop varchar(100) NULL, Matn_Madad varchar(1000) NULL, Code_SL_Elat int NULL, Code_SL_Dializ int NULL, Date_Start varchar(10) NULL,
 Date_Dializ varchar(10) NULL, Num_Dializ tinyint NULL, Code_SL_City_Dializ int NULL, Code_HB int NULL, Code_Dr int NULL,
 GR_Blode varchar(2) NULL, GR_Erhash varchar(1) NULL, HIV bit NULL, Code_SL_Hepatit int NULL, Code_List_Sabeghe varchar(250) NULL,
 Code_SL_Other int NULL, Other_Bimari varchar(50) NULL, Code_List_Daro varchar(250) NULL, Code_SL_Jesmi int NULL, Code_SL_Rejim int NULL,
 Mant_Pezeshk varchar(100) NULL, Code_SL_Vaziat int NULL, Code_SL_Pardakht int NULL, Price_M bigint NULL, Code_Hesab varchar(15) NULL,
 Code_SL_Bank int NULL, BGN tinyint NULL, Date_Enteghal varchar(10) NULL, Matn_Enteghal varchar(50) NULL, Date_Fote varchar(10) NULL,
 Code_SL_Fote int NULL, Matn_Fote varchar(100) NULL, Olaviat tinyint NULL, Pic image NULL, EN_Name varchar(50) NULL,
 EN_Father varchar(50) NULL, Code_User int NULL, Date_Update datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE T_Ehda (Code_EH int NOT NULL CONSTRAINT PK_T_Ehda PRIMARY KEY, Name_EH varchar(50) NULL, Fame_EH varchar(50) NULL,
 Date_EH varchar(10) NULL, Jensiat tinyint NULL, Code_SL_Meliat int NULL, Code_SL_City int NULL, Code_Meli varchar(15) NULL,
 Name_Father varchar(50) NULL, Code_Shenasname varchar(50) NULL, Mohal_Tavalod varchar(50) NULL, Date_Tavalod varchar(10) NULL,
 Tel_Home varchar(15) NULL, Tel_Jop varchar(15) NULL, Tel_Em varchar(15) NULL, Mobile varchar(15) NULL, ADD_Home varchar(100) NULL,
 Matn varchar(500) NULL, Code_SL_Poshesh int NULL, Code_SL_Jop int NULL, Code_SL_Tahsilat int NULL, Code_SL_Tahol int NULL,
 Code_SL_Nesbat int NULL, Code_SL_Rezayat int NULL, Code_SL_Bime int NULL, Code_Bime varchar(20) NULL, Code_SL_BimeTakmili int NULL,
 Code_Hesab varchar(15) NULL, Code_SL_Bank int NULL, Code_SL_Elat_Ehda int NULL, Code_Dr int NULL, Matn_Madad varchar(500) NULL,
 GR_Blode varchar(2) NULL, GR_Erhash varchar(1) NULL, Vazn int NULL, Ghad int NULL, Natije tinyint NULL, IS_Etiad bit NULL,
 Etiad_Modat varchar(50) NULL, Code_SL_Etiad int NULL, IS_Sigar bit NULL, Sigar_Modat varchar(50) NULL, IS_HTN bit NULL,
 HTN_Modat varchar(50) NULL, IS_DM bit NULL, IS_IDDM bit NULL, IS_NIDDM bit NULL, DM_Modat varchar(50) NULL, IS_Bimari bit NULL,
 Sharh_Bimari varchar(50) NULL, IS_Ghabl bit NULL, Sharh_Ghabl varchar(50) NULL, IS_Bastari bit NULL, Sharh_Bastari varchar(50) NULL,
 IS_Jarahi bit NULL, Sharh_Jarahi varchar(50) NULL, IS_Sang bit NULL, Sharh_Sang varchar(50) NULL, IS_UTI bit NULL,
 Sharh_UTI varchar(50) NULL, IS_Daro bit NULL, Sharh_Daro varchar(50) NULL, IS_Zayeman bit NULL, Date_Zayeman varchar(10) NULL,
 IS_KH_Kidey bit NULL, Sharh_KH_Kidney varchar(50) NULL, IS_KH_Ers bit NULL, Sharh_KH_Ers varchar(50) NULL, IS_KH_Other bit NULL,
 Sharh_KH_Other varchar(50) NULL, Sharh_Pezesk varchar(500) NULL, Code_M int NULL, Pic image NULL, BGN tinyint NULL,
 Code_User int NULL, Date_Update datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE T_Bimar_M (Code_TM int NOT NULL CONSTRAINT PK_T_Bimar_M PRIMARY KEY, Name_M varchar(50) NULL, Fame_M varchar(50) NULL,
 Date_M varchar(10) NULL, Jensiat tinyint NULL, Code_SL_Meliat int NULL, Code_SL_City int NULL, Code_Meli varchar(12) NULL,
 Name_Father varchar(50) NULL, Code_Shenasname varchar(15) NULL, Mohal_Tavalod varchar(30) NULL, Date_Tavalod varchar(10) NULL,
 Tel_Home varchar(11) NULL, Mobile varchar(11) NULL, Matn varchar(1000) NULL, EN_Name varchar(50) NULL, EN_Father varchar(50) NULL,
 Code_SL_Bime int NULL, Code_Bime varchar(15) NULL, Code_SL_BimeTakmili int NULL, Code_SL_Elat int NULL, Code_SL_Dializ int NULL,
 Date_Start varchar(10) NULL, Date_Dializ varchar(10) NULL, Num_Dializ tinyint NULL, Code_SL_City_Dializ int NULL, Code_HB int NULL,
 Code_Dr int NULL, GR_Blode varchar(2) NULL, GR_Erhash varchar(1) NULL, Code_SL_Hepatit int NULL, Code_SL_Other int NULL, HIV bit NULL,
 Code_List_Daro varchar(250) NULL, BGN tinyint NULL, Code_User int NULL, Date_Update datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE T_Jasad (Code_J int NOT NULL CONSTRAINT PK_T_Jasad PRIMARY KEY, Date_J varchar(10) NULL, Code_SL_ElatJ int NULL,
 Name_J varchar(50) NULL, Fame_J varchar(50) NULL, Date_Tavalod varchar(10) NULL, Jensiat tinyint NULL, SN_Mojavez varchar(15) NULL,
 Date_Mojavez varchar(10) NULL, Name_Father varchar(50) NULL, Mohal_Tvalod varchar(50) NULL, Code_SL_Tahol int NULL,
 GR_Blode varchar(2) NULL, GR_Erhash varchar(1) NULL, ADD_J varchar(100) NULL, Tel_J varchar(11) NULL, Mobile_J varchar(11) NULL,
 Matn_J varchar(250) NULL, Pic image NULL, BGN tinyint NULL, Code_User int NULL, Date_Update datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE C_Rezayat (Code_ER int NOT NULL CONSTRAINT PK_C_Rezayat PRIMARY KEY, Date_ER varchar(10) NULL, Code_EH int NULL,
 Code_SL_Nesbat int NULL, Name_ER varchar(50) NULL, Fame_ER varchar(50) NULL, Name_Father varchar(50) NULL, Code_Shenasname varchar(15) NULL,
 Date_Tavalod varchar(10) NULL, Mohal_Tavalod varchar(30) NULL, Code_Meli varchar(12) NULL, Code_Mahzar varchar(15) NULL,
 ADD_ER varchar(100) NULL, Tel_ER varchar(11) NULL, Mobile_ER varchar(11) NULL, Matn_ER varchar(250) NULL, Pic image NULL,
 BGN tinyint NULL, Code_User int NULL, Date_Update datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE N_Visit (Code_NV int NOT NULL CONSTRAINT PK_N_Visit PRIMARY KEY, Date_NV varchar(10) NULL, Code_SL_Sandogh int NULL,
 Price bigint NULL, Code_Dr int NULL, Time_NV varchar(5) NULL CONSTRAINT DF_N_Vizit_Time_NV DEFAULT (''), IS_Madad tinyint NULL,
 Code_M int NULL, Code_EH int NULL, Azad varchar(50) NULL, BGN tinyint NULL, Code_User int NULL, Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE N_Daro (Code_DV int NOT NULL CONSTRAINT PK_N_Daro PRIMARY KEY, Date_DV varchar(10) NULL, Code_SL_DrugStore int NULL,
 Code_M int NULL, Code_EH int NULL, Code_SL_Noe int NULL, Price bigint NULL, Price_D bigint NULL, Price_M bigint NULL,
 Matn_DV varchar(200) NULL, Noe_DV tinyint NULL, BGN tinyint NULL, Code_User int NULL, Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE N_Komak (Code_NK int NOT NULL CONSTRAINT PK_N_Komak PRIMARY KEY, Date_NK varchar(10) NULL, Price bigint NULL,
 Code_SL_Sandogh int NULL, Code_M int NULL, Code_EH int NULL, IS_Check bit NULL, Code_Check varchar(15) NULL, Bank_Check varchar(50) NULL,
 Date_Check varchar(10) NULL, Code_SL_Komak int NULL, Matn_NK varchar(200) NULL, BGN tinyint NULL, Code_User int NULL,
 Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE N_Naghd (Code_NP int NOT NULL CONSTRAINT PK_N_Naghd PRIMARY KEY, Date_NP varchar(10) NULL, Price bigint NULL,
 Code_SL_Sandogh int NULL, Code_M int NULL, Code_EH int NULL, IS_Check bit NULL, Code_Check varchar(15) NULL, Bank_Check varchar(50) NULL,
 Date_Check varchar(10) NULL, Code_SL_Naghd int NULL, Code_SL_Khayer int NULL, Matn_NP varchar(200) NULL, IS_Pardakht tinyint NULL,
 BGN tinyint NULL, Code_User int NULL, Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE M_Naghd (Code_MP int NOT NULL CONSTRAINT PK_M_Naghd PRIMARY KEY, Date_MP varchar(10) NULL, Price bigint NULL,
 Code_SL_Madad int NULL, Code_M int NULL, Code_EH int NULL, Code_SL_Naghd int NULL, Code_SL_Khayer int NULL, Matn_MP varchar(200) NULL,
 BGN tinyint NULL, Code_User int NULL, Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE AN_Recive (Code_ANR int NOT NULL CONSTRAINT PK_AN_Recive PRIMARY KEY, SN_ANR varchar(15) NULL, Date_ANR varchar(10) NULL,
 Foriat_ANR tinyint NULL, Security_ANR tinyint NULL, Code_TC int NULL, Date_ANR_S varchar(10) NULL, Code_SL_Noe_Send int NULL,
 Code_Dabir varchar(10) NULL, Atf varchar(10) NULL, Peyro varchar(10) NULL, Code_User_D int NULL, Code_SL_Mozo int NULL,
 Code_M int NULL, Code_EH int NULL, Matn_ANR varchar(1000) NULL, KeyMatn varchar(150) NULL, Code_SL_Mohal int NULL,
 Code_User int NULL, BGN tinyint NULL, BGM tinyint NULL, Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE AN_Send (Code_ANS int NOT NULL CONSTRAINT PK_AN_Send PRIMARY KEY, Code_Dabir varchar(10) NULL, Date_ANS varchar(10) NULL,
 Foriat_ANS tinyint NULL, Security_ANS tinyint NULL, Code_User_D int NULL, Atf varchar(10) NULL, Code_M int NULL, Code_TC int NULL,
 Peyro varchar(10) NULL, Code_EH int NULL, Code_User_E int NULL, Code_SL_Mozo int NULL, Code_SL_Noe_Send int NULL,
 KeyMatn varchar(150) NULL, Code_User int NULL, BGN tinyint NULL, BGM tinyint NULL, Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE AN_Copy (Code_ANC int IDENTITY(1,1) NOT NULL CONSTRAINT PK_AN_Copy PRIMARY KEY, Code_ANR int NULL, Code_ANS int NULL,
 Code_TC int NULL, Code_User int NULL, Matn_ANC varchar(50) NOT NULL)
CREATE TABLE AN_Docs (Code_ANS int NOT NULL, Date_Edit datetime NULL, KeyExport varchar(50) NULL, G_ID varchar(500) NULL, Data varbinary(max) NULL)
CREATE TABLE E_Event (ID_Event int IDENTITY(1,1) NOT NULL CONSTRAINT PK_E_Event PRIMARY KEY, Code_User int NULL, Noe_Event int NULL,
 Code_ANS int NULL, Code_ANR int NULL, Code_Mail int NULL, Code_Gharar int NULL, Code_Jalase int NULL, Code_S_Jalase int NULL,
 Code_SP int NULL, ID_RCV int NULL, ID_Send int NULL, Code_Note int NULL, ID_Event_G int NULL, Fori_Event tinyint NULL,
 Status_Event tinyint NULL, Date_Event datetime NULL, Matn_Event varchar(250) NULL, Date_Recive datetime NULL, SysRecive varchar(50) NULL)
CREATE TABLE R_Note (Code_Note int NOT NULL CONSTRAINT PK_R_Note PRIMARY KEY, Code_User int NULL, Fori_Note tinyint NULL, Matn_Note varchar(1000) NULL)
CREATE TABLE C_Azmayesh_Noe (Code_CAN int NOT NULL CONSTRAINT PK_C_Azmayesh_Noe PRIMARY KEY, Name_CAN varchar(50) NULL, Noe_CAN tinyint NULL,
 Code_SL_Vahed int NULL, Min_Can decimal(10,3) NULL, Max_Can decimal(10,3) NULL, Normal_Can varchar(50) NULL, Matn_CAN varchar(50) NULL,
 Code_User int NULL, Date_Update datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE C_Azmayesh (Code_CA int NOT NULL CONSTRAINT PK_C_Azmayesh PRIMARY KEY, Date_CA varchar(10) NULL, Code_M int NULL, Code_EH int NULL,
 Code_SL_Lab int NULL, Code_SL_Elat_CA int NULL, Code_Dr int NULL, SN_CA varchar(20) NULL, Matn_CA varchar(200) NULL,
 BGN tinyint NULL, Code_User int NULL, Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE C_Azmayesh_Dtl (ID_CAN int IDENTITY(1,1) NOT NULL CONSTRAINT PK_C_Azmayesh_Dtl PRIMARY KEY, Code_CA int NULL, Code_CAN int NULL,
 Value varchar(50) NULL, Matn_CAND varchar(50) NULL)
CREATE TABLE C_Madarek (Code_MD int NOT NULL CONSTRAINT PK_C_Madarek PRIMARY KEY, Date_MD varchar(10) NULL, Code_M int NULL, Code_EH int NULL,
 Code_Dr int NULL, Code_SL_Noe int NULL, Code_SL_Mohal int NULL, Matn_MD varchar(200) NULL, BGN tinyint NULL, Code_User int NULL,
 Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE C_Moshavere (Code_MV int NOT NULL CONSTRAINT PK_C_Moshavere PRIMARY KEY, Date_MV varchar(10) NULL, SN_MV int NULL, Code_Dr int NULL,
 Code_M int NULL, Code_EH int NULL, Code_SL_Noe_MV int NULL, Code_SL_Natije_MV int NULL, Matn_MV varchar(1000) NULL, BGN tinyint NULL,
 Code_User int NULL, Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE C_Mojavez (Code_MP int NOT NULL CONSTRAINT PK_C_Mojavez PRIMARY KEY, Date_MP varchar(10) NULL, Code_M int NULL, Code_DR int NULL,
 Olaveiat_MP tinyint NULL, Noe_MP tinyint NULL, Code_EH int NULL, Matn_MP varchar(200) NULL, BGN tinyint NULL, Code_User int NULL,
 Date_Edit datetime NULL, Save_Setting varchar(50) NULL, SM_MP AS (Code_MP))
CREATE TABLE C_Peyvand (Code_PV int NOT NULL CONSTRAINT PK_C_Peyvand PRIMARY KEY, Date_PV varchar(10) NULL, NUM_PV int NULL, Code_SL_Noe int NULL,
 Code_M int NULL, Code_MP int NULL, Code_EH int NULL, Code_J int NULL, Code_HB int NULL, Code_DR int NULL, Code_List_Daro varchar(250) NULL,
 Matn_PV varchar(200) NULL, BGN tinyint NULL, Code_User int NULL, Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE C_Reject (Code_RJ int NOT NULL, Date_RJ varchar(10) NULL, Code_M int NULL, Code_Dr int NULL, Code_SL_Noe_RJ int NULL, IS_RJ bit NULL,
 Olaviat_RJ tinyint NULL, Matn_RJ varchar(1000) NULL, BGN tinyint NULL, Code_User int NULL, Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE C_Offer (Code_Offer int NOT NULL CONSTRAINT PK_C_Offer PRIMARY KEY, Date_Offer varchar(10) NULL, Code_SL_List int NULL, Code_EH int NULL,
 Code_M int NULL, Code_HB int NULL, Matn_Offer varchar(100) NULL, BGN tinyint NULL, Code_User int NULL, Date_Edit smalldatetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE D_Kala (Code_Kala int NOT NULL CONSTRAINT PK_D_Kala PRIMARY KEY, Name_Kala varchar(50) NULL, Code_SL_Vahed int NULL, Num_Kala int NULL,
 Price_Kala bigint NULL, Matn_Kala varchar(50) NULL, Code_User int NULL, Date_Update datetime NULL, Save_Setting varchar(50) NULL, Code_Action tinyint NULL)
CREATE TABLE D_Dializ (Code_Dializ int NOT NULL CONSTRAINT PK_D_Dializ PRIMARY KEY, Date_Dializ varchar(10) NULL, Code_Dr int NULL,
 Code_SL_Nurse int NULL, Code_SL_Nurse_S int NULL, Code_TM int NULL, Code_SL_Bime int NULL, Code_Bime varchar(15) NULL, Price int NULL,
 Num_Takht tinyint NULL, Code_SL_Ragh int NULL, Time_1 varchar(5) NULL, Blode_1 varchar(7) NULL, Nabz_1 tinyint NULL, Vazn_1 smallmoney NULL,
 Dama_1 smallmoney NULL, Time_2 varchar(5) NULL, Blode_2 varchar(7) NULL, Nabz_2 tinyint NULL, Vazn_2 smallmoney NULL, Dama_2 smallmoney NULL,
 PB_1 varchar(7) NULL, PB_2 varchar(7) NULL, PB_3 varchar(7) NULL, PB_4 varchar(7) NULL, PB_5 varchar(7) NULL, Matn_Dializ varchar(500) NULL,
 BGN tinyint NULL, Code_User int NULL, Date_Edit smalldatetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE D_Kala_Dtl (ID_Kala int IDENTITY(1,1) NOT NULL CONSTRAINT PK_D_Kala_Dtl PRIMARY KEY, Code_Dializ int NULL, Code_Kala int NULL,
 Value int NULL, Matn_Ka varchar(50) NULL, Price bigint NULL)
CREATE TABLE D_Havale (Code_Havale int NOT NULL CONSTRAINT PK_D_Havale PRIMARY KEY, Date_Havale varchar(10) NULL, Serial_Havale varchar(20) NULL,
 Noe_Havale smallint NULL, Code_SL_Nurse int NULL, Code_SL_Forosh int NULL, Code_SL_Anbar int NULL, Matn_Havale varchar(200) NULL,
 BGN tinyint NULL, Code_User int NULL, Date_Edit datetime NULL, Save_Setting varchar(50) NULL)
CREATE TABLE D_Havale_Dtl (ID_Kala int IDENTITY(1,1) NOT NULL CONSTRAINT PK_D_Havale_Dtl PRIMARY KEY, Code_Havale int NULL, Code_Kala int NULL,
 Value int NULL, Price int NULL, Matn_KA varchar(50) NULL)
CREATE TABLE ST_Taghvim (ID_STG int IDENTITY(1,1) NOT NULL CONSTRAINT PK_ST_Taghvim PRIMARY KEY, Noe_STG tinyint NULL, Date_STG varchar(5) NULL,
 Noe_Tatil tinyint NULL, Matn varchar(200) NULL, Name_Noe_STG varchar(20) NULL, Name_Noe_Tatil varchar(20) NULL)
CREATE TABLE SMS_I_Setting (Code_Panel int NULL, URL_I varchar(200) NULL, User_I varchar(50) NULL, Pass_I varchar(50) NULL, Number_I varchar(20) NULL)
CREATE TABLE SMS_Send (ID_Send int IDENTITY(1,1) NOT NULL CONSTRAINT PK_SMS_Send PRIMARY KEY, Code_User int NULL, Date_Send datetime NULL,
 Mobile varchar(20) NULL, Code_SMS int NULL, Matn_Send varchar(1000) NULL, SMS_Copy varchar(250) NULL, Status_Send tinyint NULL, Matn_Rcv AS (Matn_Send))
CREATE TABLE SMS_Recive (ID_RCV int IDENTITY(1,1) NOT NULL CONSTRAINT PK_SMS_Recive PRIMARY KEY, Code_User int NULL, Date_Rcv datetime NULL,
 Mobile varchar(20) NULL, Code_SMS int NULL, Name_Rcv varchar(100) NULL, Matn_Rcv varchar(1000) NULL, SMS_Copy varchar(250) NULL)
CREATE TABLE User_Email (Code_User int NOT NULL CONSTRAINT PK_User_Email PRIMARY KEY, Email varchar(100) NULL, Pass_Email varchar(200) NULL, Name_Email varchar(100) NULL)
CREATE TABLE Server_Email (SMTP_Server varchar(100) NULL, SMTP_Port int NULL, POP_Server varchar(100) NULL, POP_Port int NULL, SSL_Server bit NULL)
CREATE TABLE Email_Recive (Code_Mail int IDENTITY(1,1) NOT NULL CONSTRAINT PK_Email_Recive PRIMARY KEY, Code_User int NULL, Is_Recive bit NULL,
 Date_Mail datetime NULL, From_Mail varchar(200) NULL, Name_Mail varchar(200) NULL, To_Mail varchar(500) NULL, Subject_Mail varchar(500) NULL,
 Body_Mail varchar(max) NULL, Mail_Copy varchar(250) NULL, Data_Mail varbinary(max) NULL)
GO
CREATE VIEW C_Jasad AS SELECT * FROM T_Jasad
GO
CREATE VIEW AN_Mozo AS SELECT ID_SC AS Code_SL_Mozo, Name_SC AS Name_AN_Mozo FROM SUB_Child WHERE Noe_SC = 150
GO
CREATE VIEW V_Tel AS
SELECT Code_TC AS Code_CRM, Name_TC AS Name_CRM, Tel_TC AS Mobile, 'مخاطب' AS Onvan FROM T_Contact
UNION ALL SELECT Code_M, Name_M + ' ' + Fame_M, Mobile, 'بیمار' FROM T_Bimaran
UNION ALL SELECT Code_TM, Name_M + ' ' + Fame_M, Mobile, 'بیمار دیالیزی' FROM T_Bimar_M
UNION ALL SELECT Code_EH, Name_EH + ' ' + Fame_EH, Mobile, 'اهداءکننده' FROM T_Ehda
UNION ALL SELECT Code_Dr, Name_Dr + ' ' + Fame_Dr, Mobile, 'پزشک' FROM T_Doctor
GO
CREATE FUNCTION dbo.FindSmsNumber (@Code int, @Mobile varchar(50)) RETURNS TABLE AS RETURN
(SELECT TOP 1 Code_CRM, Onvan, Name_CRM FROM V_Tel WHERE (ISNULL(@Code, 0) <> 0 AND Code_CRM = @Code) OR (ISNULL(@Mobile, '') <> '' AND Mobile = @Mobile))
GO
CREATE FUNCTION dbo.Get_Child (@ID_SC int) RETURNS varchar(100) AS
BEGIN
DECLARE @R varchar(100)
SELECT @R = Name_SC FROM SUB_Child WHERE ID_SC = @ID_SC
RETURN @R
END
GO
CREATE FUNCTION dbo.FN_Date_Persian2Christian (@Date varchar(10)) RETURNS datetime AS
BEGIN
DECLARE @Y int, @M int, @D int, @N int
IF LEN(@Date) <> 10 OR ISNUMERIC(LEFT(@Date, 4)) = 0 OR ISNUMERIC(LEFT(RIGHT(@Date, 5), 2)) = 0 OR ISNUMERIC(RIGHT(@Date, 2)) = 0 RETURN NULL
SET @Y = CAST(LEFT(@Date, 4) AS int) + 1595
SET @M = CAST(LEFT(RIGHT(@Date, 5), 2) AS int)
SET @D = CAST(RIGHT(@Date, 2) AS int)
SET @N = 365 * @Y + (@Y / 33) * 8 + ((@Y % 33) + 3) / 4 + @D
IF @M < 7 SET @N = @N + (@M - 1) * 31
ELSE SET @N = @N + (@M - 7) * 30 + 186
RETURN DATEADD(day, @N - 1049629, '1900-01-01')
END
GO
CREATE FUNCTION dbo.Get_Bimar (@Code_M int, @BGN tinyint) RETURNS varchar(20) AS
BEGIN
DECLARE @P varchar(10), @R varchar(10)
IF @BGN = 2 RETURN 'انتقالی'
IF @BGN = 10 RETURN 'فوتی'
SELECT @P = MAX(Date_PV) FROM C_Peyvand WHERE Code_M = @Code_M
SELECT @R = MAX(Date_RJ) FROM C_Reject WHERE Code_M = @Code_M
IF @R IS NOT NULL AND @R >= ISNULL(@P, '') RETURN 'رد پیوند'
IF @P IS NOT NULL RETURN 'پیوند'
RETURN 'دیالیز'
END
GO
CREATE FUNCTION dbo.Get_Blode_Match (@Recipient varchar(3), @Donor varchar(3)) RETURNS int AS
BEGIN
DECLARE @R varchar(3), @D varchar(3)
SET @R = REPLACE(REPLACE(REPLACE(@Recipient, '+', ''), '-', ''), '*', '')
SET @D = REPLACE(REPLACE(REPLACE(@Donor, '+', ''), '-', ''), '*', '')
IF @D = 'O' OR @R = 'AB' OR @R = @D RETURN 1
RETURN 0
END
GO
CREATE FUNCTION dbo.Get_Jame_Naghd (@Code int, @Table varchar(50)) RETURNS bigint AS
BEGIN
DECLARE @R bigint
IF @Table = 'T_Ehda' SELECT @R = SUM(CASE IS_Pardakht WHEN 1 THEN -Price ELSE Price END) FROM N_Naghd WHERE Code_EH = @Code
ELSE SELECT @R = SUM(CASE IS_Pardakht WHEN 1 THEN -Price ELSE Price END) FROM N_Naghd WHERE Code_M = @Code
RETURN ISNULL(@R, 0)
END
GO
CREATE FUNCTION dbo.Get_Jame_Komak (@Code int, @Table varchar(50)) RETURNS bigint AS
BEGIN
DECLARE @R bigint
IF @Table = 'T_Ehda' SELECT @R = SUM(Price) FROM N_Komak WHERE Code_EH = @Code
ELSE SELECT @R = SUM(Price) FROM N_Komak WHERE Code_M = @Code
RETURN ISNULL(@R, 0)
END
GO
CREATE FUNCTION dbo.Get_Jame_Daro (@Code int, @Table varchar(50)) RETURNS bigint AS
BEGIN
DECLARE @R bigint
IF @Table = 'T_Ehda' SELECT @R = SUM(Price) FROM N_Daro WHERE Code_EH = @Code
ELSE SELECT @R = SUM(Price) FROM N_Daro WHERE Code_M = @Code
RETURN ISNULL(@R, 0)
END
GO
CREATE FUNCTION dbo.Get_Name_Bimar (@Code_M int) RETURNS varchar(101) AS
BEGIN
DECLARE @R varchar(101)
SELECT @R = Name_M + ' ' + Fame_M FROM T_Bimaran WHERE Code_M = @Code_M
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_Bimar_T (@Code_TM int) RETURNS varchar(101) AS
BEGIN
DECLARE @R varchar(101)
SELECT @R = Name_M + ' ' + Fame_M FROM T_Bimar_M WHERE Code_TM = @Code_TM
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_Ehda (@Code_EH int) RETURNS varchar(101) AS
BEGIN
DECLARE @R varchar(101)
SELECT @R = Name_EH + ' ' + Fame_EH FROM T_Ehda WHERE Code_EH = @Code_EH
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_Jasad (@Code_J int) RETURNS varchar(101) AS
BEGIN
DECLARE @R varchar(101)
SELECT @R = Name_J + ' ' + Fame_J FROM T_Jasad WHERE Code_J = @Code_J
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_Dr (@Code_Dr int) RETURNS varchar(101) AS
BEGIN
DECLARE @R varchar(101)
SELECT @R = Name_Dr + ' ' + Fame_Dr FROM T_Doctor WHERE Code_Dr = @Code_Dr
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_HB (@Code_HB int) RETURNS varchar(50) AS
BEGIN
DECLARE @R varchar(50)
SELECT @R = Name_HB FROM T_Hosbital WHERE Code_HB = @Code_HB
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_Contact (@Code_TC int) RETURNS varchar(50) AS
BEGIN
DECLARE @R varchar(50)
SELECT @R = Name_TC FROM T_Contact WHERE Code_TC = @Code_TC
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_CRM (@Code int) RETURNS varchar(101) AS
BEGIN
DECLARE @R varchar(101)
SELECT TOP 1 @R = Name_CRM FROM V_Tel WHERE Code_CRM = @Code
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Name_User (@Code_User int) RETURNS varchar(50) AS
BEGIN
DECLARE @R varchar(50)
SELECT @R = Name_User FROM User_Setting WHERE Code_User = @Code_User
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_User_OP (@Noe_SU tinyint) RETURNS varchar(50) AS
BEGIN
RETURN CASE @Noe_SU WHEN 0 THEN 'ورود كاربر' WHEN 1 THEN 'خروج كاربر' WHEN 2 THEN 'گزارشگيري' WHEN 3 THEN 'حذف اطلاعات' WHEN 4 THEN 'ذخيره اطلاعات' WHEN 5 THEN 'اصلاح گزارش' END
END
GO
CREATE FUNCTION dbo.Get_Ehda_Vaziat (@Code_EH int) RETURNS varchar(50) AS
BEGIN
DECLARE @R varchar(50)
SELECT TOP 1 @R = 'اهداء شده' FROM C_Peyvand WHERE Code_EH = @Code_EH
IF @R IS NULL SELECT @R = CASE Natije WHEN 0 THEN 'تائید شد' WHEN 1 THEN 'رد شد' END FROM T_Ehda WHERE Code_EH = @Code_EH
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Normal_Range (@Code_CAN int) RETURNS varchar(100) AS
BEGIN
DECLARE @R varchar(100)
SELECT @R = CASE Noe_CAN WHEN 1 THEN LTRIM(Min_Can) + ' - ' + LTRIM(Max_Can) WHEN 2 THEN LTRIM(Min_Can) + ' - ' + LTRIM(Max_Can) ELSE Normal_Can END FROM C_Azmayesh_Noe WHERE Code_CAN = @Code_CAN
RETURN @R
END
GO
CREATE FUNCTION dbo.Get_Dabir_Send (@Date varchar(10), @Security int, @Code_TC int, @Code_User int) RETURNS varchar(10) AS
BEGIN
DECLARE @N int
SELECT @N = COUNT(*) + 1 FROM AN_Send WHERE LEFT(Date_ANS, 4) = LEFT(@Date, 4)
RETURN RIGHT(LEFT(@Date, 4), 2) + '/' + LTRIM(@N)
END
GO
CREATE FUNCTION dbo.Get_Dabir_Recive (@Date varchar(10), @Security int, @Code_TC int, @Code_User int) RETURNS varchar(10) AS
BEGIN
DECLARE @N int
SELECT @N = COUNT(*) + 1 FROM AN_Recive WHERE LEFT(Date_ANR_S, 4) = LEFT(@Date, 4)
RETURN RIGHT(LEFT(@Date, 4), 2) + '/' + LTRIM(@N)
END
GO
CREATE PROCEDURE dbo.Del_Filde @Name varchar(128) AS
BEGIN
IF EXISTS (SELECT * FROM sys.views WHERE name = @Name) EXEC ('DROP VIEW [' + @Name + ']')
ELSE IF EXISTS (SELECT * FROM sys.tables WHERE name = @Name) EXEC ('DROP TABLE [' + @Name + ']')
END
GO
-- UPD11 holds '1392/01/01' encrypted with Mdls_Update.Update_Enc: older than every dated block, so the first start
-- runs them all once (an empty marker would make Mdls_Update insert a second row Code_Set = 1).
INSERT INTO Setting VALUES (1, '', '', '', GETDATE(), '', 0, 0, 0, 0, '', 0, '4FkPQVkhYUlw5EZ/ZFilvQ==', '', NULL)
INSERT INTO User_Setting (Code_User, Name_User, Pass, ID_S, En_H, EN_M, EN_S, PLW, LVU, Tel_User, Mobile_User, Email_User, Date_User)
VALUES (1, 'admin', '', '+8dLiimF7w8=',
'If45iHuPunMPN/QTINhLH8FXDcbSpASUPZuxvd8J2xvoP1c6pMcHrI2wZCKFvJ3fEX+QRoDl5dBJZHdlmAb8LuE20tGhpfUtKsGsW1e3fjdISN3W+b5i3oiKYK8NzeruHjANuPmPwIDqUDA4TfuJlxi0kW/lPmbpmkbkFNdTtx8MGi1n+iHx6J4AfdXarDWxs4Ta8lRx/bZg0lBmoXE0nmB/CMIOgQ3vIXgpUpHZXqAdG+q69evnPjI3D3AP6Dqxf+wjW+Wp4p/fmxrK3eNWtX7AfiWuYHM4aesQAWsk65uleiyKSGpxmZefVWQNW5GfmOsnwIwudvLch8pWGn518cGJjlwTJ1NB',
'rH9WvU7knBlVoCnwqMCALR4RE4exAHg473XWUxuroTwBzDMvua1/kI07Ry2IIL4ZpVcttIvBKdss523GqY6fCb3oCzRKYbabrKqAxYFspTIsmdqQgRARhEer1oz/2MhO1U3g6tAATG97G8jrG/9h/6IxiRgt2SWZROQmpWLq10m4CtFuFpM8VKV/49woLj7So1RrYeJDULBfxxQwk6bPh3h+WK/WAbJk93uXcb9d/yxK1PL9AuLl235Z3QbW4t0MpFIJ3rJzGMWXLU1nHr5iGBLQX5vkPMKzk52lpZ+Qg8xOz5BT03DDDgBhv2889F/a',
'1h6/CYFxQ+UgtYvJH6ppj+EbhocIjL7MwBuNUZ7zewDSSrVC8tKe+2EptpAmimVmGKIE1gSxSQWgpEby7dc/NYC+Cn5jH0cJvp8Y7+4NLEQZx62N+sX/GV6jmqc6JDHJwTnV4gXoqu+bjypO+LHdOjUroZhI8y18yA1kDzlD8+fhUVNX/StIE3CovtuVNE2/cOW9qVHoyzaecM/ehM7i2lWxJP0JhAdNav4nc9KG1JSAOpIZIqW1ljx89PnlCUwX0G4MReR1GXs=',
'jVE5GeYTAYY56yUfTgoTPkJr86/vao+xgbEeBudnQLjqmjFrLDgWxyxKxB31OVRj+VY+dPmVVr9DYitM2xQxVX4skIKckSOwZ+d3lPyNgXisJcA5bwVBCQ==',
'FJyYytjVj7M=', '', '', '', '')
INSERT INTO SUB_Child VALUES (1001,1,100,'نفرولوژی',NULL),(1002,2,100,'اورولوژی',NULL),(1003,3,100,'داخلی',NULL),(1004,4,100,'جراحی عمومی',NULL),
(1011,1,101,'دکتر',NULL),(1012,2,101,'پروفسور',NULL),
(1031,1,103,'ایرانی',NULL),(1032,2,103,'افغانستانی',NULL),(1033,3,103,'عراقی',NULL),
(1041,1,104,'تهران',1),(1042,2,104,'ری',1),(1043,3,104,'اصفهان',2),(1044,4,104,'کاشان',2),(1045,5,104,'مشهد',3),(1046,6,104,'شیراز',4),(1047,7,104,'تبریز',5),(1048,8,104,'اهواز',6),
(1051,1,105,'بی سواد',NULL),(1052,2,105,'ابتدایی',NULL),(1053,3,105,'دیپلم',NULL),(1054,4,105,'لیسانس',NULL),(1055,5,105,'فوق لیسانس',NULL),
(1061,1,106,'مجرد',NULL),(1062,2,106,'متاهل',NULL),(1063,3,106,'مطلقه',NULL),(1064,4,106,'همسر فوت شده',NULL),
(1071,1,107,'آزاد',NULL),(1072,2,107,'کارمند',NULL),(1073,3,107,'کارگر',NULL),(1074,4,107,'خانه دار',NULL),(1075,5,107,'بیکار',NULL),
(1091,1,109,'تامین اجتماعی',NULL),(1092,2,109,'خدمات درمانی',NULL),(1093,3,109,'نیروهای مسلح',NULL),(1094,4,109,'بیمه سلامت',NULL),
(1101,1,110,'ندارد',NULL),(1102,2,110,'بیمه دانا',NULL),(1103,3,110,'بیمه آسیا',NULL),(1104,4,110,'بیمه ایران',NULL),
(1111,1,111,'کمیته امداد',NULL),(1112,2,111,'بهزیستی',NULL),(1113,3,111,'ندارد',NULL),
(1121,1,112,'شخصی',NULL),(1122,2,112,'استیجاری',NULL),(1123,3,112,'سازمانی',NULL),
(1131,1,113,'پدر',NULL),(1132,2,113,'مادر',NULL),(1133,3,113,'برادر',NULL),(1134,4,113,'خواهر',NULL),(1135,5,113,'همسر',NULL),(1136,6,113,'فرزند',NULL),(1137,7,113,'غیر خویشاوند',NULL),
(1141,1,114,'مستمری بگیر',NULL),(1142,2,114,'بدون مستمری',NULL),
(1151,1,115,'نقدی',NULL),(1152,2,115,'واریز به حساب',NULL),(1153,3,115,'چک',NULL),
(1161,1,116,'ملی',NULL),(1162,2,116,'ملت',NULL),(1163,3,116,'صادرات',NULL),(1164,4,116,'تجارت',NULL),(1165,5,116,'سپه',NULL),
(1171,1,117,'ایست قلبی',NULL),(1172,2,117,'عفونت',NULL),(1173,3,117,'سکته مغزی',NULL),
(1181,1,118,'پدر',NULL),(1182,2,118,'مادر',NULL),(1183,3,118,'برادر',NULL),(1184,4,118,'خواهر',NULL),(1185,5,118,'همسر',NULL),(1186,6,118,'فرزند',NULL),
(1191,1,119,'نوع دوستی',NULL),(1192,2,119,'مالی',NULL),(1193,3,119,'خانوادگی',NULL),
(1201,1,120,'همودیالیز',NULL),(1202,2,120,'دیالیز صفاقی',NULL),
(1211,1,121,'منفی',NULL),(1212,2,121,'هپاتیت B',NULL),(1213,3,121,'هپاتیت C',NULL),
(1221,1,122,'دیابت',NULL),(1222,2,122,'فشار خون',NULL),(1223,3,122,'کلیه پلی کیستیک',NULL),(1224,4,122,'گلومرولونفریت',NULL),(1225,5,122,'نامشخص',NULL),
(1231,1,123,'ندارد',NULL),(1232,2,123,'قلبی',NULL),(1233,3,123,'ریوی',NULL),
(1241,1,124,'خوب',NULL),(1242,2,124,'متوسط',NULL),(1243,3,124,'ضعیف',NULL),
(1251,1,125,'عادی',NULL),(1252,2,125,'کم نمک',NULL),(1253,3,125,'کم پروتئین',NULL),
(1261,1,126,'دولتی',NULL),(1262,2,126,'خصوصی',NULL),(1263,3,126,'خیریه',NULL),
(1271,1,127,'سیکلوسپورین',NULL),(1272,2,127,'مایکوفنولات',NULL),(1273,3,127,'پردنیزولون',NULL),(1274,4,127,'تاکرولیموس',NULL),(1275,5,127,'اریتروپویتین',NULL),
(1281,1,128,'تریاک',NULL),(1282,2,128,'سیگار',NULL),(1283,3,128,'الکل',NULL),
(1291,1,129,'در حال دیالیز',NULL),(1292,2,129,'پیوند شده',NULL),(1293,3,129,'قطع دیالیز',NULL),
(1302,2,130,'غیرفعال',NULL),(1303,3,130,'انتقالی',NULL),
(1351,1,135,'سازمان',NULL),(1352,2,135,'بیمارستان',NULL),(1353,3,135,'شرکت',NULL),(1354,4,135,'اشخاص',NULL),
(1401,1,140,'کمک نقدی',NULL),(1402,2,140,'کمک هزینه درمان',NULL),(1403,3,140,'کمک هزینه رفت و آمد',NULL),
(1411,1,141,'صندوق مرکزی',NULL),(1412,2,141,'بانک ملی',NULL),
(1421,1,142,'داروخانه شفا',NULL),(1422,2,142,'داروخانه مرکزی',NULL),
(1431,1,143,'امانی',NULL),(1432,2,143,'ودیعه پیوند',NULL),
(1441,1,144,'خیر ناشناس',NULL),(1442,2,144,'هیئت امناء',NULL),
(1451,1,145,'داروی پیوند',NULL),(1452,2,145,'داروی دیالیز',NULL),
(1461,1,146,'خانم احمدی',NULL),(1462,2,146,'آقای رضایی',NULL),
(1501,1,150,'درخواست کمک',NULL),(1502,2,150,'معرفی بیمار',NULL),(1503,3,150,'اداری',NULL),
(1511,1,151,'پست',NULL),(1512,2,151,'فکس',NULL),(1513,3,151,'ایمیل',NULL),(1514,4,151,'حضوری',NULL),
(1521,1,152,'بایگانی دبیرخانه',NULL),(1522,2,152,'بایگانی مددکاری',NULL),
(1601,1,160,'موفق',NULL),(1602,2,160,'ناموفق',NULL),(1603,3,160,'در انتظار',NULL),
(1611,1,161,'تصادف',NULL),(1612,2,161,'سکته مغزی',NULL),(1613,3,161,'ضربه مغزی',NULL),
(1621,1,162,'روانشناسی',NULL),(1622,2,162,'حقوقی',NULL),(1623,3,162,'پزشکی',NULL),
(1631,1,163,'تایید',NULL),(1632,2,163,'رد',NULL),(1633,3,163,'نیاز به پیگیری',NULL),
(1701,1,170,'شناسنامه',NULL),(1702,2,170,'کارت ملی',NULL),(1703,3,170,'جواب آزمایش',NULL),(1704,4,170,'نامه پزشک',NULL),
(1711,1,171,'پرونده بیمار',NULL),(1712,2,171,'بایگانی',NULL),
(1751,1,175,'mg/dL',NULL),(1752,2,175,'mmol/L',NULL),(1753,3,175,'g/dL',NULL),(1754,4,175,'%',NULL),
(1781,1,178,'رد حاد',NULL),(1782,2,178,'رد مزمن',NULL),(1783,3,178,'عدم مصرف دارو',NULL),
(1801,1,180,'لیست انتظار',NULL),(1802,2,180,'پیشنهاد شده',NULL),(1803,3,180,'پیوند شده',NULL),
(1812,2,181,'مشاوره',NULL),(1813,3,181,'نوار قلب',NULL),
(1901,1,190,'خانم کریمی',NULL),(1902,2,190,'خانم محمدی',NULL),(1903,3,190,'آقای حسینی',NULL),
(1911,1,191,'فیستول',NULL),(1912,2,191,'کاتتر',NULL),(1913,3,191,'گرافت',NULL),
(1921,1,192,'عدد',NULL),(1922,2,192,'بسته',NULL),(1923,3,192,'ست',NULL),
(1931,1,193,'دائم',NULL),(1932,2,193,'موقت',NULL),(1933,3,193,'میهمان',NULL),
(1961,1,196,'عادی',NULL),(1962,2,196,'خاص',NULL),
(1972,2,197,'صافی F6',NULL),(1973,3,197,'صافی F7',NULL),
(1982,2,198,'بیکربنات',NULL),
(2001,1,200,'فوت',NULL),(2002,2,200,'انتقال',NULL),(2003,3,200,'پیوند',NULL),
(2011,1,201,'تهران',NULL),(2012,2,201,'اصفهان',NULL),(2013,3,201,'خراسان رضوی',NULL),(2014,4,201,'فارس',NULL),(2015,5,201,'آذربایجان شرقی',NULL),(2016,6,201,'خوزستان',NULL)
