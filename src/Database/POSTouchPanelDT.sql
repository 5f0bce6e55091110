-- Products on the buttons of a touch-screen category (POSTouchPanelDT / POSTouchPanelDTBase).
CREATE TABLE POSTouchPanelDT (
    DTID nvarchar(50) NOT NULL PRIMARY KEY,
    CategoryID nvarchar(50) NULL,
    ProductID nvarchar(50) NULL,
    ListNo int NULL
);
GO
