-- Database Atachment for SQL Server, written for this program: the attached files of records
-- (Mdls_Andikator.vb reads and writes Atachment.dbo.E_Atach; ID_Soft is 20 for this program).
CREATE TABLE E_Atach (ID_Atach int IDENTITY(1,1) NOT NULL CONSTRAINT PK_E_Atach PRIMARY KEY, ID_Soft int NOT NULL,
 Table_Name varchar(50) NOT NULL, ID_Data int NOT NULL, FileName varchar(255) NULL, Data varbinary(max) NULL, NoeFile int NULL,
 ISK varchar(200) NULL, DateFile datetime NULL)
GO
