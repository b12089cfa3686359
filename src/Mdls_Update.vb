''' <summary>
''' Brings an existing SQL Server database schema up to date and records the schema date and
''' application version it now matches. It reads an encrypted date and version from the Setting
''' table and creates a default row if no date is found. It decrypts both, then runs each dated
''' block of DDL and data statements whose date is later than the stored one, in ascending date
''' order, so a database several steps behind passes through every pending block in one call.
''' Finally it compares the stored version with the running assembly version, then encrypts and
''' writes back the new version and the latest block date.
''' </summary>
Module Mdls_Update
    ''' <summary>
    ''' After the update runs, Update_Date holds the decrypted date read from Setting, and
    ''' Date_Update holds the date of the newest block in this module.
    ''' </summary>
    Public Update_Date, Date_Update As String
    ''' <summary>
    ''' Used as the key for both Mdl_DecryptStr and Mdl_EncryptStr, so the values written back at
    ''' the end decrypt the same way on the next run.
    ''' </summary>
    Public Update_Enc As String = "&*#$SDG"
    Public Function Mdl_Setting_Update_Master() As Boolean
        ' ST_Ver starts at this preset and is handed to Find_Dual_Data with the two-column query.
        ' Whatever it holds afterward is decrypted and later compared numerically with the
        ' application version.
        Dim ST_Ver As String = "1000000000"
        Dim TMP_Date_Update As String = ESH_Data.Find_Dual_Data(frm_ST_Load, "Select UPD11,UPV12 From Setting", ST_Ver)
        Update_Date = TMP_Date_Update
        ' In VB, comparing a String with Nothing also matches an empty string. Either case means
        ' there is no usable date, so a default Setting row is inserted to give the final updates
        ' a row to write to.
        If Update_Date = Nothing Then ESH_Data.Sql_Command(frm_ST_Load, "Insert into Setting Values (1,'','','',GETDATE(),'',0,0,0,0,'',0,'','',null )")
        Update_Date = ESH_Public.Mdl_DecryptStr(Update_Date, Update_Enc)
        ST_Ver = ESH_Public.Mdl_DecryptStr(ST_Ver, Update_Enc)
        ' These are plain string comparisons. Because every date is a zero-padded year/month/day
        ' string, string order matches date order, so "1392/05/05" sorts below "1392/09/05".
        ' Nothing here checks whether a column already exists, so the stored date written at the
        ' end is what stops these statements from running again.
        If Update_Date < "1392/05/05" Then
            'Update 1392/05/05
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table C_Azmayesh_Noe Add BGN Tinyint Null")
            ' Existing rows get BGN = 1. The column itself is left nullable.
            ESH_Data.Sql_Command(frm_ST_Load, "Update C_Azmayesh_Noe Set BGN = 1")

            ' Each such column is added as nullable, filled, then made NOT NULL. Adding it as NOT
            ' NULL without a default would fail on a table that already has rows.
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table C_Azmayesh Add Date_EXP Varchar(10)")
            ESH_Data.Sql_Command(frm_ST_Load, "Update C_Azmayesh Set Date_EXP = ''")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table C_Azmayesh Alter Column Date_EXP Varchar(10) Not Null")

            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table C_Moshavere Add Date_EXP Varchar(10)")
            ESH_Data.Sql_Command(frm_ST_Load, "Update C_Moshavere Set Date_EXP = ''")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table C_Moshavere Alter Column Date_EXP Varchar(10) Not Null")

            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table C_Madarek Add Date_EXP Varchar(10)")
            ESH_Data.Sql_Command(frm_ST_Load, "Update C_Madarek Set Date_EXP = ''")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table C_Madarek Alter Column Date_EXP Varchar(10) Not Null")

            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table T_Bimaran Add IS_Sadat tinyint")
            ESH_Data.Sql_Command(frm_ST_Load, "Update T_Bimaran Set IS_Sadat =0 ")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table T_Bimaran Alter Column IS_Sadat tinyint Not Null")
        End If
        If Update_Date < "1392/09/05" Then
            ' The column must exist before the foreign key to SUB_Child.ID_SC can be added on it.
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.D_Dializ ADD Code_SL_Khas int NULL")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.D_Dializ ADD CONSTRAINT FK_D_Dializ_SUB_Child1 FOREIGN KEY (Code_SL_Khas) REFERENCES dbo.SUB_Child(ID_SC)")

            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.D_Dializ ADD Price_D int NULL")
            ' Only rows still null are filled, so every row has a value before the column becomes
            ' NOT NULL.
            ESH_Data.Sql_Command(frm_ST_Load, "Update D_Dializ Set Price_D = 0 Where Price_D is null")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.D_Dializ Alter Column Price_D int Not NULL")
        End If
        If Update_Date < "1392/11/05" Then
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.D_Dializ ADD Shift tinyint NULL")
            ESH_Data.Sql_Command(frm_ST_Load, "Update D_Dializ Set Shift = 0 Where Shift is null")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE D_Dializ Alter Column Shift tinyint Not NULL")
        End If
        If Update_Date < "1393/05/25" Then
            ' All eight columns are added in one statement and stay nullable, with no backfill.
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.D_Dializ add PH_1 smallint,PH_2 smallint,PH_3 smallint,PH_4 smallint,PH_5 smallint,P_Pop smallint,P_Mosbat smallint,P_Manfi smallint")
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.N_Visit ADD Code_TM int NULL")
            ' Links visits to T_Bimar_M.Code_TM through the column just added.
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.N_Visit ADD CONSTRAINT FK_N_Visit_T_Bimar_M FOREIGN KEY (Code_TM) REFERENCES dbo.T_Bimar_M(Code_TM)")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.D_Dializ ADD Australian_AG Smallint Null")
            ESH_Data.Sql_Command(frm_ST_Load, "Update D_Dializ Set Australian_AG = 0 Where Australian_AG is null")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE D_Dializ Alter Column Australian_AG Smallint Not NULL")
        End If

        If Update_Date < "1393/05/26" Then
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.D_Dializ ADD Code_SL_Safi int Null")
            ' The SUB_Child row 1971 is inserted before the update that stores 1971 and before the
            ' foreign key. Otherwise the new key would have no parent row.
            ESH_Data.Sql_Command(frm_ST_Load, "Insert into SUB_Child values(1971,1,197,'صافی R5',null) ")
            ESH_Data.Sql_Command(frm_ST_Load, "Update D_Dializ Set Code_SL_Safi = 1971 Where Code_SL_Safi is null")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE D_Dializ Alter Column Code_SL_Safi int Not NULL")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.D_Dializ ADD CONSTRAINT FK_D_Dializ_SUB_Child_Safi FOREIGN KEY (Code_SL_Safi) REFERENCES dbo.SUB_Child(ID_SC)")
            'N_Visit
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table N_Visit Drop CONSTRAINT DF_N_Vizit_Time_NV")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table N_Visit Alter Column Time_NV varchar(5) Not Null")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table N_Visit Add Code_SL_Visit Int Null")
            ' This follows the same order as the D_Dializ block above: insert parent row 1811,
            ' backfill, make the column NOT NULL, then add the foreign key.
            ESH_Data.Sql_Command(frm_ST_Load, "Insert into SUB_Child values(1811,1,181,'ویزیت',null) ")
            ESH_Data.Sql_Command(frm_ST_Load, "Update N_Visit Set Code_SL_Visit = 1811 Where Code_SL_Visit is null")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE N_Visit Alter Column Code_SL_Visit int Not NULL")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.N_Visit ADD CONSTRAINT FK_N_Visit_SUB_Child_Visit FOREIGN KEY (Code_SL_Visit) REFERENCES dbo.SUB_Child(ID_SC)")
            'N_Visit

            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table N_Visit Add Code_Bime varchar(20) Null")
            ' Code_Bime is filled with empty strings but is not made NOT NULL.
            ESH_Data.Sql_Command(frm_ST_Load, "Update N_Visit Set Code_Bime = '' Where Code_Bime is null")

            'T_Bimar_M
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table T_Bimar_M Add Code_SL_Vaziat Int Null")
            ' Row 1301 in SUB_Child becomes the value for every existing T_Bimar_M row through the
            ' update below.
            ESH_Data.Sql_Command(frm_ST_Load, "Insert into SUB_Child values(1301,1,130,'فعال',null) ")
            ESH_Data.Sql_Command(frm_ST_Load, "Update T_Bimar_M Set Code_SL_Vaziat = 1301 Where Code_SL_Vaziat is null")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE T_Bimar_M Alter Column Code_SL_Vaziat int Not NULL")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.T_Bimar_M ADD CONSTRAINT FK_T_Bimar_M_SUB_Child_Vaziat FOREIGN KEY (Code_SL_Vaziat) REFERENCES dbo.SUB_Child(ID_SC)")
        End If
        If Update_Date < "1393/08/08" Then
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.D_Dializ ADD Code_SL_Mahlol int Null")
            ' Row 1981 must exist before existing D_Dializ rows point to it and before the foreign
            ' key checks them.
            ESH_Data.Sql_Command(frm_ST_Load, "Insert into SUB_Child values(1981,1,198,'ACECAT',null) ")
            ESH_Data.Sql_Command(frm_ST_Load, "Update D_Dializ Set Code_SL_Mahlol = 1981 Where Code_SL_Mahlol is null")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE D_Dializ Alter Column Code_SL_Mahlol int Not NULL")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.D_Dializ ADD CONSTRAINT FK_D_Dializ_SUB_Child_Mahlol FOREIGN KEY (Code_SL_Mahlol) REFERENCES dbo.SUB_Child(ID_SC)")
        End If

        If Update_Date < "1393/10/10" Then
            ' These four statements only change type and nullability. They assume no stored nulls
            ' remain in these columns.
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column Vazn_1 smallmoney not null")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column Vazn_2 smallmoney not null")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column Dama_1 smallmoney not null")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column Dama_2 smallmoney not null")

            ' Adding NOT NULL with a default fills existing rows in one step, so the three-step
            ' pattern is not needed. Later blocks use the same form.
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Add Code_CCC Int not null Default(0)")
        End If

        If Update_Date < "1394/03/28" Then
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE T_Bimar_M Add Vazn_Bimar smallint Not NULL Default(0)")
        End If

        If Update_Date < "1394/04/20" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Add Mahlol_Jarian smallint Not Null Default(0),Mahlol_Sodiom smallint Not Null Default(0),Mahlol_Temp varchar(5) Not Null Default(''),Avarez_1 varchar(50) Not Null Default(''),Avarez_2 varchar(50) Not Null Default(''),Avarez_3 varchar(50) Not Null Default(''),Avarez_4 varchar(50) Not Null Default(''),Eghdam_1 varchar(50) Not Null Default(''),Eghdam_2 varchar(50) Not Null Default(''),Eghdam_3 varchar(50) Not Null Default(''),Eghdam_4 varchar(50) Not Null Default('')")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE C_Azmayesh ADD Code_TM int NULL")
            ' The foreign key ties C_Azmayesh.Code_TM to T_Bimar_M.Code_TM.
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE C_Azmayesh ADD CONSTRAINT FK_C_Azmayesh_T_Bimar_M FOREIGN KEY (Code_TM) REFERENCES dbo.T_Bimar_M(Code_TM)")
        End If

        If Update_Date < "1394/04/21" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Add Eritro_Doz smallint Not Null Default(0),Ahan_Doz smallint Not Null Default(0),Eritro_Nahve Varchar(50) Not Null Default(''),Ahan_Nahve Varchar(50) Not Null Default(''),TMP smallint Not Null Default(0)")
        End If
        If Update_Date < "1394/04/22" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Add Blood_Jarian smallint Not Null Default(0),Nafas_1 smallint Not Null Default(0),Nafas_2 smallint Not Null Default(0)")
        End If
        If Update_Date < "1394/06/01" Then
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Add Vazn_Khoshk smallmoney Not Null Default(0)")
            ' The view unions two fixed sets of D_Kala codes, tagged Noe 0 and Noe 1 with a
            ' display name for each set. Later blocks redefine it with ALTER VIEW.
            ESH_Data.Sql_Command(frm_ST_Load, "Create View V_Dializ_Kala as Select 0 as Noe,Code_Kala,Num_Kala,Matn_Kala,'پیش فرض 1' as Name_Noe from D_Kala Where Code_Kala in(1,2,3,5,6,7,8,9,11,14,15,16,17) Union Select 1 as Noe,Code_Kala,Num_Kala,Matn_Kala,'پیش فرض 2' as Name_Noe  from D_Kala Where Code_Kala in(1,5,6,7,8,9,11,12,14,15,16,17,18)")
        End If
        If Update_Date < "1394/06/02" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Add BGN_STR varchar(250) Not Null Default('')")
        End If
        If Update_Date < "1394/06/03" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column Blode_1 Varchar(7) Not Null")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column Blode_2 Varchar(7) Not Null")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column PB_1 Varchar(7) Not Null")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column PB_2 Varchar(7) Not Null")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column PB_3 Varchar(7) Not Null")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column PB_4 Varchar(7) Not Null")
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column PB_5 Varchar(7) Not Null")
        End If
        If Update_Date < "1394/06/13" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, frm_ST_Load.txt_PR_Nobat.Text)
            ESH_Data.Sql_Command(frm_ST_Load, "alter Table D_Nobat Add Num_Takht Tinyint Null")
        End If
        If Update_Date < "1394/07/03" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "Create Function [dbo].[FindSmsName] (@Code int,@Mb  Varchar(50)) Returns varchar(100) As Begin Declare @NAME varchar(100) if Isnull(@Code,0) <> 0 " & vbTab & "Select Top 1 @NAME =Name_CRM  From V_Tel Where Code_CRM = @Code else if Isnull(@Mb,'') <> '' Select Top 1 @NAME =Name_CRM From V_Tel Where Mobile = @Mb Return @NAME End")
        End If
        If Update_Date < "1394/08/10" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Add Code_SL_Nurse2 Int Null ")
            ' This foreign key is dropped again by the next block. On a database older than both
            ' dates, the two blocks run back to back.
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE D_Dializ ADD CONSTRAINT FK_D_Dializ_SUB_Child_Nurs2 FOREIGN KEY (Code_SL_Nurse2) REFERENCES dbo.SUB_Child(ID_SC)")
        End If
        If Update_Date < "1394/08/20" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE D_Dializ Drop CONSTRAINT FK_D_Dializ_SUB_Child_Nurs2 ")
            ' The constraint must be gone before Code_SL_Nurse2 can change from Int to
            ' Varchar(50).
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table D_Dializ Alter Column Code_SL_Nurse2 Varchar(50) Null ")
            ' This runs the script text stored in txt_Get_List_Full on frm_ST_Load.
            ESH_Data.Sql_Command(frm_ST_Load, frm_ST_Load.txt_Get_List_Full.Text)
        End If
        If Update_Date < "1395/02/01" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "Alter Table T_Bimar_M Add Code_SL_BGN int Null, Matn_BGN Varchar(50) Null")
        End If

        If Update_Date < "1396/03/31" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "Alter table SMS_I_Setting add Code_I_Setting int NOT NULL default(1)")
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.SMS_I_Setting ADD CONSTRAINT PK_SMS_I_Setting PRIMARY KEY CLUSTERED (Code_I_Setting) ON [PRIMARY]")

            ' sp_rename renames the two objects in place. Any code still using the old names must
            ' change with them.
            ESH_Data.Sql_Command(frm_ST_Load, "EXECUTE sp_rename N'dbo.User_Email', N'Email_User', 'OBJECT' ")
            ESH_Data.Sql_Command(frm_ST_Load, "EXECUTE sp_rename N'dbo.Server_Email', N'Email_Server', 'OBJECT' ")
        End If
        If Update_Date < "1396/08/30" Then
            ' Adds a primary key on Code_RJ plus nonclustered indexes on Code_M and on the two
            ' date columns.
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER TABLE dbo.C_Reject ADD CONSTRAINT PK_C_Reject PRIMARY KEY CLUSTERED (Code_RJ) WITH( STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]")
            ESH_Data.Sql_Command(frm_ST_Load, "CREATE NONCLUSTERED INDEX IX_C_Reject ON dbo.C_Reject(Code_M) WITH( STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]")
            ESH_Data.Sql_Command(frm_ST_Load, "CREATE NONCLUSTERED INDEX IX_C_Peyvand_Date ON dbo.C_Peyvand (Date_PV) ON [PRIMARY]")
            ESH_Data.Sql_Command(frm_ST_Load, "CREATE NONCLUSTERED INDEX IX_C_Reject_Date ON dbo.C_Reject (Date_RJ) ON [PRIMARY]")

            ' This runs the script held in txt_Get_List on frm_ST_Load.
            ESH_Data.Sql_Command(frm_ST_Load, frm_ST_Load.txt_Get_List.Text)
        End If
        If Update_Date < "1396/10/10" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "Create FUNCTION [dbo].[Get_Emtiaz](@Code_M int)  RETURNS int AS BEGIN Declare @Ret int = 0 Select @Ret = Sum(Cast(Datediff(Month,dbo.FN_Date_Persian2Christian(Date_NP),Getdate()) * Price / 1000000 as int)) From N_Naghd Where Code_M = @Code_M Return (@Ret) END")

        End If

        If Update_Date < "1398/02/10" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER View [dbo].[V_Dializ_Kala] as Select 0 as Noe,Code_Kala,Num_Kala,Matn_Kala,'پیش فرض 1' as Name_Noe from D_Kala Where Code_Kala in(1,2,5,6,7,8,9,11,14,15,16) Union Select 1 as Noe,Code_Kala,Num_Kala,Matn_Kala,'پیش فرض 2' as Name_Noe  from D_Kala Where Code_Kala in(1,5,6,7,8,9,11,12,14,15,16,18)")
        End If

        If Update_Date < "1398/03/05" Then

            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "ALTER View [dbo].[V_Dializ_Kala] as Select 0 as Noe,Code_Kala,Num_Kala,Matn_Kala,'پیش فرض 1' as Name_Noe from D_Kala Where Code_Kala in(1,2,5,6,7,8,9,11,14) Union Select 1 as Noe,Code_Kala,Num_Kala,Matn_Kala,'پیش فرض 2' as Name_Noe  from D_Kala Where Code_Kala in(1,5,6,7,8,9,11,12,14)")
        End If

        If Update_Date < "1399/07/01" Then
            'Update
            ESH_Data.Sql_Command(frm_ST_Load, "CREATE TABLE [dbo].[S_Costume_MSH]([ID_SCM] [smallint] NOT NULL,[Name_Table] [varchar](50) NOT NULL,[SQL_Column] [varchar](max) NOT NULL,[Code_Shobe] [smallint] NULL,CONSTRAINT [PK_S_Costume_MSH] PRIMARY KEY CLUSTERED ([ID_SCM] ASC ) ON [PRIMARY]) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]")
        End If
        ' This must equal the date of the newest block above. When adding a block with a later
        ' date, raise this value too, or the stored date stays behind and the new block runs on
        ' every start.
        Dim ST_VER_Up As String = "1399/07/01"
        Date_Update = ST_VER_Up

        Dim TMP_Ver As Long = Replace(My.Application.Info.Version.ToString, ".", "")
        ' A stored version above the running one means an older program is opening a newer
        ' database. Any answer other than Yes ends the application with End.
        If Val(ST_Ver) > TMP_Ver Then
            If ESH_Error.MDL_MsgBox("نسخه نرم افزار شما قديمي تر از بانك اطلاعاتي شماست آيا ادامه مي دهيد؟", ESH_Error.Noe_Msgbox.MSG_W, "اخطار نسخه نرم افزار", ESH_Error.Noe_Button.MSG_YESNO) <> MsgBoxResult.Yes Then End
        ElseIf Val(ST_Ver) < TMP_Ver Then
            ' A newer program stamps its version, encrypted, into UPV12 and updates Date_Set.
            ' Equal versions leave Setting unchanged.
            ESH_Data.Sql_Command(frm_ST_Load, "Update Setting Set Date_Set = GETDATE(),UPV12 = '" & ESH_Public.Mdl_EncryptStr(TMP_Ver, Update_Enc) & "' ")
        End If
        ' The date is written only when it advanced, so the blocks above are skipped on the next
        ' start. The function returns True on every path that reaches here.
        If Update_Date < ST_VER_Up Then ESH_Data.Sql_Command(frm_ST_Load, "Update Setting Set UPD11 ='" & ESH_Public.Mdl_EncryptStr(ST_VER_Up, Update_Enc) & "' ")
        Return True
    End Function
End Module
