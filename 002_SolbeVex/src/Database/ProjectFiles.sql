-- Project files database of SolbeVex: the files each project downloads. Run it in an empty database.

CREATE TABLE Sys_ProjectFilesTbl (
    varProjectCode NVARCHAR(50) NOT NULL,
    varFileName NVARCHAR(260) NOT NULL,
    varFullFileName NVARCHAR(500) NOT NULL,
    varbFile VARBINARY(MAX) NULL,
    dtCreatedDate DATETIME NULL
);
GO
