-- Transport (carriers) (CMTransport / CMTransportBase, the latter kept in CMVendor.vb).
CREATE TABLE CMTransport (
    TransportID nvarchar(50) NOT NULL PRIMARY KEY,
    TransportCode nvarchar(50) NULL,
    TransportName nvarchar(150) NULL,
    TransportNameEng nvarchar(150) NULL,
    Remark nvarchar(250) NULL,
    CreateBy nvarchar(50) NULL,
    CreateDate datetime NULL,
    ModifyBy nvarchar(50) NULL,
    ModifyDate datetime NULL
);
GO
