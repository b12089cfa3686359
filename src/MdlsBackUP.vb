' Loads backup settings from the first row of the Setting table into module-level fields and
' decrypts the stored password. It then copies the directory, subfolder flag, encryption flag and
' password into ESH_Back. If the query fails or the table is empty, MDL_Back_UP_Setting returns
' False and the earlier values stay in place.
Option Explicit On
Imports ESH.Tools
Imports ESH.Data
Imports ESH.Public
Imports ESH.Error
Imports ESH.Lock
Imports System.Data.SqlClient

Module MdlsBackUP
    Public Back_UP_Dir As String
    Public Back_UP_Auto As Boolean
    Public Back_UP_Enc As Boolean
    Public Back_UP_Pass As String = "123"
    Public Back_UP_Sub As Boolean
    Public Back_Client As Boolean


    Function MDL_Back_UP_Setting() As Boolean
        Dim DS As New DataSet
        If Not ESH_Data.Open_Data(frm_ST_Load, DS, "Select * from Setting ", Nothing, "DB") Then Return False
        Dim DT As DataTable = DS.Tables("DB")
        ' Only row 0 is read, so any further rows in Setting are ignored.
        If DT.Rows.Count = 0 Then
            Return False
        End If
        Back_UP_Dir = DT.Rows(0)("Back_Dir").ToString
        ' These flag columns are converted to Boolean implicitly.
        Back_UP_Auto = DT.Rows(0)("Back_Auto")
        Back_UP_Sub = DT.Rows(0)("Back_Sub")
        Back_Client = DT.Rows(0)("Back_Client")
        Back_UP_Enc = DT.Rows(0)("Back_Enc")
        Back_UP_Pass = ESH_Public.Mdl_DecryptStr(DT.Rows(0)("Back_Pass").ToString, Encript_Back)

        ' Back_Client and Back_UP_Auto stay in this module and are not copied to ESH_Back.
        ESH_Back.Back_UP_Dir = Back_UP_Dir
        ESH_Back.Back_UP_Sub = Back_UP_Sub
        ESH_Back.Back_UP_Enc = Back_UP_Enc
        ESH_Back.Back_UP_Pass = Back_UP_Pass
        DT = Nothing
        Return True
    End Function


End Module
