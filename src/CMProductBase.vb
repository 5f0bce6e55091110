' Holds one product record in memory and moves it to and from a SQL Server database through stored
' procedures. The constructor gives every property a default, Load overwrites them from one row,
' and Save sends them back through Insert or Update depending on IsNew, which the caller must set.
' Insert and Update build the same parameter list. In it, blank strings, zero numbers, empty
' images and dates that DatabaseUtilities.DateIsNullOrEmpty reports as empty all become DBNull.
' Load turns NULL columns back into empty strings, zeros, an empty array or a 1900 date. Existe,
' GetAllCMProduct and Remove are Shared and work from an ID or return a table without touching any
' instance.
Option Strict On
Option Explicit On
Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient


''' <summary>
''' Base for product records. Properties map one to one onto columns of the product stored
''' procedures, and the Shared members work without an instance. Every database method opens its own
''' connection and logs every exception. Existe, Load and Remove then rethrow it; the other methods
''' report failure only as False or Nothing.
''' </summary>
Public MustInherit Class CMProductBase

#Region " Class Member Declarations "
    ''' <summary>
    ''' Backing fields for the properties. Load writes through the properties, while Insert and
    ''' Update read these fields directly.
    ''' </summary>
    Private _ProductID, _ProductCode, _ProductName, _ProductNameEng, _ProductNameBill, _ProductNamePOS, _ProductBarCode As String
    ''' <summary>
    ''' This can hold Nothing after Load when the column value is not a byte array, because TryCast
    ''' then yields Nothing. Insert and Update treat Nothing and an empty array alike.
    ''' </summary>
    Private _ProductImage As Byte()
    Private _CategoryID, _GroupID, _BrandID, _ModelID, _SizeID, _ColorID, _UnitID, _VendorID As String
    ''' <summary>
    ''' All money and quantity values are Decimal to match reader.GetDecimal in Load, which throws
    ''' rather than converting if the column is not a SQL decimal, numeric or money type.
    ''' </summary>
    Private _StdCost, _PriceSale, _PriceLevel1, _PriceLevel2, _PriceLevel3, _PriceLevel4, _PriceLevel5, _PriceLevel6, _PriceLevel7, _PriceLevel8, _PriceLevel9, _MinQty, _MaxQty, _OrderQty As Decimal
    ''' <summary>
    ''' The flags are strings, not Booleans. The constructor sets each to "N", but Load sets a NULL
    ''' column to an empty string, which Insert and Update then send back as NULL.
    ''' </summary>
    Private _IsShowScreen, _IsCalStock, _IsCalVat, _IsSell, _IsSerialNo, _IsCollectPoints, _IsInputPrice, _IsAllowDiscount, _IsProductSet As String
    ''' <summary>
    ''' Load reads this with GetInt32, so the column must be a SQL int. A zero here is saved as
    ''' NULL.
    ''' </summary>
    Private _WarrantyPeriod As Integer
    Private _WarrantyUnit As String
    Private _Remark, _CreateBy As String
    ''' <summary>
    ''' CreateDate and ModifyDate are plain, non-nullable DateTime values, so "no date" is carried
    ''' as the 1900 value set by the constructor or by Load.
    ''' </summary>
    Private _CreateDate As DateTime
    Private _ModifyBy As String
    Private _ModifyDate As DateTime

    ''' <summary>
    ''' One Shared logger for the whole hierarchy. It is named after CMProductBase, so derived
    ''' classes also log under the base class name.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMProductBase))

#End Region

#Region " Class Property Declarations "

    ''' <summary>
    ''' This is the key passed to every procedure. Insert and Update send it without SetNullValue,
    ''' so unlike the other strings an empty ID goes out as an empty string, not NULL.
    ''' </summary>
    Public Property ProductID() As String
        Get
            Return Me._ProductID
        End Get
        Set(ByVal Value As String)
            Me._ProductID = Value
        End Set
    End Property

    Public Property ProductCode() As String
        Get
            Return Me._ProductCode
        End Get
        Set(ByVal Value As String)
            Me._ProductCode = Value
        End Set
    End Property

    ''' <summary>
    ''' The four name variants are stored independently, and none is filled from another when blank.
    ''' </summary>
    Public Property ProductName() As String
        Get
            Return Me._ProductName
        End Get
        Set(ByVal Value As String)
            Me._ProductName = Value
        End Set
    End Property

    Public Property ProductNameEng() As String
        Get
            Return Me._ProductNameEng
        End Get
        Set(ByVal Value As String)
            Me._ProductNameEng = Value
        End Set
    End Property

    Public Property ProductNameBill() As String
        Get
            Return Me._ProductNameBill
        End Get
        Set(ByVal Value As String)
            Me._ProductNameBill = Value
        End Set
    End Property

    Public Property ProductNamePOS() As String
        Get
            Return Me._ProductNamePOS
        End Get
        Set(ByVal Value As String)
            Me._ProductNamePOS = Value
        End Set
    End Property

    Public Property ProductBarCode() As String
        Get
            Return Me._ProductBarCode
        End Get
        Set(ByVal Value As String)
            Me._ProductBarCode = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter and setter pass the array reference itself. Changing bytes in the returned array
    ''' therefore changes the image the next Save sends.
    ''' </summary>
    Public Property ProductImage() As Byte()
        Get
            Return Me._ProductImage
        End Get
        Set(ByVal Value As Byte())
            Me._ProductImage = Value
        End Set
    End Property

    ''' <summary>
    ''' The ID properties for category, group, brand, model, size, color, unit and vendor are plain
    ''' strings with no lookup check in this class. Blank ones are saved as NULL.
    ''' </summary>
    Public Property CategoryID() As String
        Get
            Return Me._CategoryID
        End Get
        Set(ByVal Value As String)
            Me._CategoryID = Value
        End Set
    End Property

    Public Property GroupID() As String
        Get
            Return Me._GroupID
        End Get
        Set(ByVal Value As String)
            Me._GroupID = Value
        End Set
    End Property

    Public Property BrandID() As String
        Get
            Return Me._BrandID
        End Get
        Set(ByVal Value As String)
            Me._BrandID = Value
        End Set
    End Property

    Public Property ModelID() As String
        Get
            Return Me._ModelID
        End Get
        Set(ByVal Value As String)
            Me._ModelID = Value
        End Set
    End Property

    Public Property SizeID() As String
        Get
            Return Me._SizeID
        End Get
        Set(ByVal Value As String)
            Me._SizeID = Value
        End Set
    End Property

    Public Property ColorID() As String
        Get
            Return Me._ColorID
        End Get
        Set(ByVal Value As String)
            Me._ColorID = Value
        End Set
    End Property

    Public Property UnitID() As String
        Get
            Return Me._UnitID
        End Get
        Set(ByVal Value As String)
            Me._UnitID = Value
        End Set
    End Property

    Public Property VendorID() As String
        Get
            Return Me._VendorID
        End Get
        Set(ByVal Value As String)
            Me._VendorID = Value
        End Set
    End Property

    ''' <summary>
    ''' As with every Decimal property, a zero cannot be told apart from "not set" once saved:
    ''' Insert and Update send 0 as NULL, and Load reads NULL back as 0.
    ''' </summary>
    Public Property StdCost() As Decimal
        Get
            Return Me._StdCost
        End Get
        Set(ByVal Value As Decimal)
            Me._StdCost = Value
        End Set
    End Property

    Public Property PriceSale() As Decimal
        Get
            Return Me._PriceSale
        End Get
        Set(ByVal Value As Decimal)
            Me._PriceSale = Value
        End Set
    End Property

    ''' <summary>
    ''' The nine price levels are independent values. Nothing in this class orders them or relates
    ''' them to PriceSale.
    ''' </summary>
    Public Property PriceLevel1() As Decimal
        Get
            Return Me._PriceLevel1
        End Get
        Set(ByVal Value As Decimal)
            Me._PriceLevel1 = Value
        End Set
    End Property

    Public Property PriceLevel2() As Decimal
        Get
            Return Me._PriceLevel2
        End Get
        Set(ByVal Value As Decimal)
            Me._PriceLevel2 = Value
        End Set
    End Property

    Public Property PriceLevel3() As Decimal
        Get
            Return Me._PriceLevel3
        End Get
        Set(ByVal Value As Decimal)
            Me._PriceLevel3 = Value
        End Set
    End Property

    Public Property PriceLevel4() As Decimal
        Get
            Return Me._PriceLevel4
        End Get
        Set(ByVal Value As Decimal)
            Me._PriceLevel4 = Value
        End Set
    End Property

    Public Property PriceLevel5() As Decimal
        Get
            Return Me._PriceLevel5
        End Get
        Set(ByVal Value As Decimal)
            Me._PriceLevel5 = Value
        End Set
    End Property

    Public Property PriceLevel6() As Decimal
        Get
            Return Me._PriceLevel6
        End Get
        Set(ByVal Value As Decimal)
            Me._PriceLevel6 = Value
        End Set
    End Property

    Public Property PriceLevel7() As Decimal
        Get
            Return Me._PriceLevel7
        End Get
        Set(ByVal Value As Decimal)
            Me._PriceLevel7 = Value
        End Set
    End Property

    Public Property PriceLevel8() As Decimal
        Get
            Return Me._PriceLevel8
        End Get
        Set(ByVal Value As Decimal)
            Me._PriceLevel8 = Value
        End Set
    End Property

    Public Property PriceLevel9() As Decimal
        Get
            Return Me._PriceLevel9
        End Get
        Set(ByVal Value As Decimal)
            Me._PriceLevel9 = Value
        End Set
    End Property

    ''' <summary>
    ''' MinQty, MaxQty and OrderQty are not checked against each other here, so a MinQty above
    ''' MaxQty is stored as given.
    ''' </summary>
    Public Property MinQty() As Decimal
        Get
            Return Me._MinQty
        End Get
        Set(ByVal Value As Decimal)
            Me._MinQty = Value
        End Set
    End Property

    Public Property MaxQty() As Decimal
        Get
            Return Me._MaxQty
        End Get
        Set(ByVal Value As Decimal)
            Me._MaxQty = Value
        End Set
    End Property

    Public Property OrderQty() As Decimal
        Get
            Return Me._OrderQty
        End Get
        Set(ByVal Value As Decimal)
            Me._OrderQty = Value
        End Set
    End Property

    ''' <summary>
    ''' The flag strings are not checked against any set of values. Any text is accepted and saved,
    ''' and only blank or whitespace text becomes NULL.
    ''' </summary>
    Public Property IsShowScreen() As String
        Get
            Return Me._IsShowScreen
        End Get
        Set(ByVal Value As String)
            Me._IsShowScreen = Value
        End Set
    End Property

    Public Property IsCalStock() As String
        Get
            Return Me._IsCalStock
        End Get
        Set(ByVal Value As String)
            Me._IsCalStock = Value
        End Set
    End Property

    Public Property IsCalVat() As String
        Get
            Return Me._IsCalVat
        End Get
        Set(ByVal Value As String)
            Me._IsCalVat = Value
        End Set
    End Property

    Public Property IsSell() As String
        Get
            Return Me._IsSell
        End Get
        Set(ByVal Value As String)
            Me._IsSell = Value
        End Set
    End Property

    Public Property IsSerialNo() As String
        Get
            Return Me._IsSerialNo
        End Get
        Set(ByVal Value As String)
            Me._IsSerialNo = Value
        End Set
    End Property

    Public Property IsCollectPoints() As String
        Get
            Return Me._IsCollectPoints
        End Get
        Set(ByVal Value As String)
            Me._IsCollectPoints = Value
        End Set
    End Property

    Public Property IsInputPrice() As String
        Get
            Return Me._IsInputPrice
        End Get
        Set(ByVal Value As String)
            Me._IsInputPrice = Value
        End Set
    End Property

    Public Property IsAllowDiscount() As String
        Get
            Return Me._IsAllowDiscount
        End Get
        Set(ByVal Value As String)
            Me._IsAllowDiscount = Value
        End Set
    End Property

    Public Property IsProductSet() As String
        Get
            Return Me._IsProductSet
        End Get
        Set(ByVal Value As String)
            Me._IsProductSet = Value
        End Set
    End Property

    ''' <summary>
    ''' WarrantyPeriod and WarrantyUnit are saved independently, so a period can be stored with a
    ''' NULL unit, or the reverse.
    ''' </summary>
    Public Property WarrantyPeriod() As Integer
        Get
            Return Me._WarrantyPeriod
        End Get
        Set(ByVal Value As Integer)
            Me._WarrantyPeriod = Value
        End Set
    End Property

    Public Property WarrantyUnit() As String
        Get
            Return Me._WarrantyUnit
        End Get
        Set(ByVal Value As String)
            Me._WarrantyUnit = Value
        End Set
    End Property

    Public Property Remark() As String
        Get
            Return Me._Remark
        End Get
        Set(ByVal Value As String)
            Me._Remark = Value
        End Set
    End Property

    ''' <summary>
    ''' CreateBy is sent on Update as well as on Insert, so an update writes whatever CreateBy the
    ''' object holds at that moment.
    ''' </summary>
    Public Property CreateBy() As String
        Get
            Return Me._CreateBy
        End Get
        Set(ByVal Value As String)
            Me._CreateBy = Value
        End Set
    End Property

    ''' <summary>
    ''' Neither this property nor Save stamps the current time. CreateDate and ModifyDate are saved
    ''' as the caller set them, subject only to DatabaseUtilities.DateIsNullOrEmpty.
    ''' </summary>
    Public Property CreateDate() As DateTime
        Get
            Return Me._CreateDate
        End Get
        Set(ByVal Value As DateTime)
            Me._CreateDate = Value
        End Set
    End Property

    Public Property ModifyBy() As String
        Get
            Return Me._ModifyBy
        End Get
        Set(ByVal Value As String)
            Me._ModifyBy = Value
        End Set
    End Property

    Public Property ModifyDate() As DateTime
        Get
            Return Me._ModifyDate
        End Get
        Set(ByVal Value As DateTime)
            Me._ModifyDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Only Save reads this flag, and Save clears it after a successful insert. Neither the
    ''' constructor nor Load ever sets it to True.
    ''' </summary>
    Private _IsNew As Boolean

    ''' <summary>
    ''' A caller building a new product must set this to True before calling Save. The constructor
    ''' leaves it False, so Save would otherwise call Update for a row that may not exist.
    ''' </summary>
    Public Property IsNew() As Boolean
        Get
            Return Me._IsNew
        End Get
        Set(ByVal Value As Boolean)
            Me._IsNew = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Strings start empty, numbers at zero and the image as an empty array, which are the same
    ''' values Load gives NULL columns. The flags are the exception: they start as "N" here but
    ''' become empty strings when Load reads a NULL.
    ''' </summary>
    Public Sub New()
        ProductID = String.Empty
        ProductCode = String.Empty
        ProductName = String.Empty
        ProductNameEng = String.Empty
        ProductNameBill = String.Empty
        ProductNamePOS = String.Empty
        ProductBarCode = String.Empty
        ' The image starts as an empty array rather than Nothing, so reading ProductImage.Length
        ' on a new object works. Insert and Update still send it as NULL.
        ProductImage = New Byte() {}
        CategoryID = String.Empty
        GroupID = String.Empty
        BrandID = String.Empty
        ModelID = String.Empty
        SizeID = String.Empty
        ColorID = String.Empty
        UnitID = String.Empty
        VendorID = String.Empty
        StdCost = Decimal.Zero
        PriceSale = Decimal.Zero
        PriceLevel1 = Decimal.Zero
        PriceLevel2 = Decimal.Zero
        PriceLevel3 = Decimal.Zero
        PriceLevel4 = Decimal.Zero
        PriceLevel5 = Decimal.Zero
        PriceLevel6 = Decimal.Zero
        PriceLevel7 = Decimal.Zero
        PriceLevel8 = Decimal.Zero
        PriceLevel9 = Decimal.Zero
        MinQty = Decimal.Zero
        MaxQty = Decimal.Zero
        OrderQty = Decimal.Zero
        ' Each flag starts as "N", a non-blank value, so a new product saves its flags as "N"
        ' rather than NULL.
        IsShowScreen = "N"
        IsCalStock = "N"
        IsCalVat = "N"
        IsSell = "N"
        IsSerialNo = "N"
        IsCollectPoints = "N"
        IsInputPrice = "N"
        IsAllowDiscount = "N"
        IsProductSet = "N"
        WarrantyPeriod = 0
        WarrantyUnit = String.Empty
        Remark = String.Empty
        CreateBy = String.Empty
        ' 1900-01-01 stands for "no date". Whether it is then saved as NULL depends on
        ' DatabaseUtilities.DateIsNullOrEmpty.
        CreateDate = New DateTime(1900, 1, 1)
        ModifyBy = String.Empty
        ModifyDate = New DateTime(1900, 1, 1)
        ' Because IsNew starts False, Save on a freshly constructed object calls Update, not
        ' Insert.
        IsNew = False
    End Sub

    ''' <summary>
    ''' Calls the CMExistsCMProduct procedure and treats a scalar above zero as found. It reads no
    ''' instance state, so it can check an ID before Load or Save.
    ''' </summary>
    Public Shared Function Existe(ByVal ProductID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("CMExistsCMProduct", conn)
                    command.CommandType = CommandType.StoredProcedure
                    ' AddWithValue infers the type from the .NET String, so the ID is sent as
                    ' nvarchar sized to the value.
                    command.Parameters.AddWithValue("@ProductID", ProductID)
                    ' ExecuteScalar returns the first column of the first row. With no row it
                    ' returns Nothing, which Convert.ToInt32 turns into 0, so the result is False.
                    ' A DBNull value makes Convert.ToInt32 throw, and that exception is rethrown.
                    ' For example, a scalar of 1 gives True and 0 gives False. Returning inside
                    ' the Using blocks still disposes the command and closes the connection.
                    Return Convert.ToInt32(command.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            ' Every error, including a lost connection, is logged and rethrown, so False means
            ' only "not found".
            log.Error("Existe", ex)
            ' Throw without an operand keeps the original stack trace for the caller.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Fills a DataSet from CMGetAllCMProduct and returns its first table keyed on ProductID, so
    ''' callers can find a row with Rows.Find(id).
    ''' </summary>
    Public Shared Function GetAllCMProduct() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("CMGetAllCMProduct", conn)
                    command.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(command)
                        ' Fill leaves an already open connection open, so the outer Using is what
                        ' closes it.
                        da.Fill(ds)
                    End Using
                    Dim dt As DataTable
                    ' An empty result set still yields a table with zero rows. A procedure that
                    ' returns no result set at all makes Tables(0) throw, and the Catch then
                    ' returns Nothing.
                    dt = ds.Tables(0)
                    ' Setting the key enforces a unique, non-null ProductID in the returned table.
                    ' Duplicate or null IDs in the result make this assignment throw, so the
                    ' method returns Nothing instead of a table. Later, adding a row with an
                    ' existing ID to the table also throws.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("ProductID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProduct", ex)
            ' Nothing is the only failure signal, so a caller that binds the result directly must
            ' check for it first.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Errors are logged and rethrown, so the caller can tell a failed Load from a successful
    ''' one. An exception partway through the row leaves earlier fields updated and later
    ''' fields unchanged, which can produce a mix of old and new values.
    ''' </summary>
    Public Overridable Overloads Sub Load(ByVal ProductID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("CMGetCMProduct", conn)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@ProductID", ProductID)
                    Using reader As SqlDataReader = command.ExecuteReader()
                        ' Only the first row is read. If the procedure returns no row, nothing is
                        ' assigned and no error is raised, so the object keeps whatever values it
                        ' had before the call.
                        If reader.Read() Then
                            ' Me is required here because the parameter named ProductID shadows
                            ' the property. Without it, the value would be assigned to the
                            ' parameter and the object's ProductID would stay unchanged. ProductID
                            ' has no DBNull check; a NULL throws, the Catch logs and rethrows it,
                            ' and fields from ProductCode onward keep their previous values.
                            Me.ProductID = reader.GetString(reader.GetOrdinal("ProductID"))
                            ' Each column is found by name through GetOrdinal, so the column order
                            ' in the result does not matter, but a missing column makes GetOrdinal
                            ' throw. GetString requires a character column and throws on other
                            ' types instead of converting.
                            ProductCode = If(reader.IsDBNull(reader.GetOrdinal("ProductCode")), String.Empty, reader.GetString(reader.GetOrdinal("ProductCode")))
                            ProductName = If(reader.IsDBNull(reader.GetOrdinal("ProductName")), String.Empty, reader.GetString(reader.GetOrdinal("ProductName")))
                            ProductNameEng = If(reader.IsDBNull(reader.GetOrdinal("ProductNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("ProductNameEng")))
                            ProductNameBill = If(reader.IsDBNull(reader.GetOrdinal("ProductNameBill")), String.Empty, reader.GetString(reader.GetOrdinal("ProductNameBill")))
                            ProductNamePOS = If(reader.IsDBNull(reader.GetOrdinal("ProductNamePOS")), String.Empty, reader.GetString(reader.GetOrdinal("ProductNamePOS")))
                            ProductBarCode = If(reader.IsDBNull(reader.GetOrdinal("ProductBarCode")), String.Empty, reader.GetString(reader.GetOrdinal("ProductBarCode")))
                            ' Unlike the other columns, the image is read through the indexer and
                            ' TryCast. A byte-array value is kept, and any other non-NULL type
                            ' gives Nothing rather than an exception.
                            ProductImage = If(reader.IsDBNull(reader.GetOrdinal("ProductImage")), New Byte() {}, TryCast(reader("ProductImage"), Byte()))
                            CategoryID = If(reader.IsDBNull(reader.GetOrdinal("CategoryID")), String.Empty, reader.GetString(reader.GetOrdinal("CategoryID")))
                            GroupID = If(reader.IsDBNull(reader.GetOrdinal("GroupID")), String.Empty, reader.GetString(reader.GetOrdinal("GroupID")))
                            BrandID = If(reader.IsDBNull(reader.GetOrdinal("BrandID")), String.Empty, reader.GetString(reader.GetOrdinal("BrandID")))
                            ModelID = If(reader.IsDBNull(reader.GetOrdinal("ModelID")), String.Empty, reader.GetString(reader.GetOrdinal("ModelID")))
                            SizeID = If(reader.IsDBNull(reader.GetOrdinal("SizeID")), String.Empty, reader.GetString(reader.GetOrdinal("SizeID")))
                            ColorID = If(reader.IsDBNull(reader.GetOrdinal("ColorID")), String.Empty, reader.GetString(reader.GetOrdinal("ColorID")))
                            UnitID = If(reader.IsDBNull(reader.GetOrdinal("UnitID")), String.Empty, reader.GetString(reader.GetOrdinal("UnitID")))
                            VendorID = If(reader.IsDBNull(reader.GetOrdinal("VendorID")), String.Empty, reader.GetString(reader.GetOrdinal("VendorID")))
                            ' GetDecimal does no conversion, so the column must be decimal,
                            ' numeric or money. A NULL gives 0, which Save later sends back as
                            ' NULL.
                            StdCost = If(reader.IsDBNull(reader.GetOrdinal("StdCost")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("StdCost")))
                            PriceSale = If(reader.IsDBNull(reader.GetOrdinal("PriceSale")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("PriceSale")))
                            PriceLevel1 = If(reader.IsDBNull(reader.GetOrdinal("PriceLevel1")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("PriceLevel1")))
                            PriceLevel2 = If(reader.IsDBNull(reader.GetOrdinal("PriceLevel2")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("PriceLevel2")))
                            PriceLevel3 = If(reader.IsDBNull(reader.GetOrdinal("PriceLevel3")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("PriceLevel3")))
                            PriceLevel4 = If(reader.IsDBNull(reader.GetOrdinal("PriceLevel4")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("PriceLevel4")))
                            PriceLevel5 = If(reader.IsDBNull(reader.GetOrdinal("PriceLevel5")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("PriceLevel5")))
                            PriceLevel6 = If(reader.IsDBNull(reader.GetOrdinal("PriceLevel6")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("PriceLevel6")))
                            PriceLevel7 = If(reader.IsDBNull(reader.GetOrdinal("PriceLevel7")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("PriceLevel7")))
                            PriceLevel8 = If(reader.IsDBNull(reader.GetOrdinal("PriceLevel8")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("PriceLevel8")))
                            PriceLevel9 = If(reader.IsDBNull(reader.GetOrdinal("PriceLevel9")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("PriceLevel9")))
                            MinQty = If(reader.IsDBNull(reader.GetOrdinal("MinQty")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("MinQty")))
                            MaxQty = If(reader.IsDBNull(reader.GetOrdinal("MaxQty")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("MaxQty")))
                            OrderQty = If(reader.IsDBNull(reader.GetOrdinal("OrderQty")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("OrderQty")))
                            ' A NULL flag becomes an empty string here rather than the
                            ' constructor's "N", so code comparing against "N" does not match a
                            ' flag that was NULL in the database.
                            IsShowScreen = If(reader.IsDBNull(reader.GetOrdinal("IsShowScreen")), String.Empty, reader.GetString(reader.GetOrdinal("IsShowScreen")))
                            IsCalStock = If(reader.IsDBNull(reader.GetOrdinal("IsCalStock")), String.Empty, reader.GetString(reader.GetOrdinal("IsCalStock")))
                            IsCalVat = If(reader.IsDBNull(reader.GetOrdinal("IsCalVat")), String.Empty, reader.GetString(reader.GetOrdinal("IsCalVat")))
                            IsSell = If(reader.IsDBNull(reader.GetOrdinal("IsSell")), String.Empty, reader.GetString(reader.GetOrdinal("IsSell")))
                            IsSerialNo = If(reader.IsDBNull(reader.GetOrdinal("IsSerialNo")), String.Empty, reader.GetString(reader.GetOrdinal("IsSerialNo")))
                            IsCollectPoints = If(reader.IsDBNull(reader.GetOrdinal("IsCollectPoints")), String.Empty, reader.GetString(reader.GetOrdinal("IsCollectPoints")))
                            IsInputPrice = If(reader.IsDBNull(reader.GetOrdinal("IsInputPrice")), String.Empty, reader.GetString(reader.GetOrdinal("IsInputPrice")))
                            IsAllowDiscount = If(reader.IsDBNull(reader.GetOrdinal("IsAllowDiscount")), String.Empty, reader.GetString(reader.GetOrdinal("IsAllowDiscount")))
                            IsProductSet = If(reader.IsDBNull(reader.GetOrdinal("IsProductSet")), String.Empty, reader.GetString(reader.GetOrdinal("IsProductSet")))
                            ' Both branches of the If are Integer, so a NULL warranty period
                            ' becomes 0.
                            WarrantyPeriod = If(reader.IsDBNull(reader.GetOrdinal("WarrantyPeriod")), 0, reader.GetInt32(reader.GetOrdinal("WarrantyPeriod")))
                            WarrantyUnit = If(reader.IsDBNull(reader.GetOrdinal("WarrantyUnit")), String.Empty, reader.GetString(reader.GetOrdinal("WarrantyUnit")))
                            Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
                            ' A NULL date becomes the value parsed from the text "01/01/1900"
                            ' using the current culture's date rules. It serves as "no date", like
                            ' the constructor's default.
                            CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
                            ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
                            ' Load never touches IsNew. If it is already True, the next Save tries
                            ' to insert the row that was just read.
                            ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Chooses Insert or Update from IsNew alone and does not ask the database whether the ID
    ''' exists; call Existe separately if that matters. For example, if IsNew is True and the insert
    ''' succeeds, Save returns True and clears IsNew, so a second Save updates. If the insert fails,
    ''' IsNew stays True and the next Save tries the insert again.
    ''' </summary>
    Public Function Save() As Boolean
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            ' A failed Update leaves IsNew at False.
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Private, so it is reached only through Save. It returns True once ExecuteNonQuery finishes
    ''' without an exception, and the affected-row count is never read.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("CMAddCMProduct", conn)
                    command.CommandType = CommandType.StoredProcedure
                    ' Sent without SetNullValue, so an empty ID reaches the procedure as an empty
                    ' string.
                    command.Parameters.AddWithValue("@ProductID", _ProductID)
                    ' Every string column follows the same rule: Nothing, empty or whitespace-only
                    ' text is sent as DBNull, and anything else is sent as is. For example, a
                    ' ProductName of "  " is stored as NULL, while "Pen " keeps its trailing
                    ' space.
                    command.Parameters.AddWithValue("@ProductCode", SetNullValue(String.IsNullOrWhiteSpace(_ProductCode), _ProductCode))
                    command.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
                    command.Parameters.AddWithValue("@ProductNameEng", SetNullValue(String.IsNullOrWhiteSpace(_ProductNameEng), _ProductNameEng))
                    command.Parameters.AddWithValue("@ProductNameBill", SetNullValue(String.IsNullOrWhiteSpace(_ProductNameBill), _ProductNameBill))
                    command.Parameters.AddWithValue("@ProductNamePOS", SetNullValue(String.IsNullOrWhiteSpace(_ProductNamePOS), _ProductNamePOS))
                    command.Parameters.AddWithValue("@ProductBarCode", SetNullValue(String.IsNullOrWhiteSpace(_ProductBarCode), _ProductBarCode))
                    ' This parameter is declared with SqlDbType.Image rather than through
                    ' AddWithValue, so its type is fixed whether the value is the array or DBNull.
                    ' Nothing and a zero-length array both go as NULL, and a 10-byte array goes as
                    ' those 10 bytes.
                    command.Parameters.Add("@ProductImage", SqlDbType.Image).Value = If(_ProductImage IsNot Nothing AndAlso _ProductImage.Length <> 0, CObj(_ProductImage), DBNull.Value)
                    command.Parameters.AddWithValue("@CategoryID", SetNullValue(String.IsNullOrWhiteSpace(_CategoryID), _CategoryID))
                    command.Parameters.AddWithValue("@GroupID", SetNullValue(String.IsNullOrWhiteSpace(_GroupID), _GroupID))
                    command.Parameters.AddWithValue("@BrandID", SetNullValue(String.IsNullOrWhiteSpace(_BrandID), _BrandID))
                    command.Parameters.AddWithValue("@ModelID", SetNullValue(String.IsNullOrWhiteSpace(_ModelID), _ModelID))
                    command.Parameters.AddWithValue("@SizeID", SetNullValue(String.IsNullOrWhiteSpace(_SizeID), _SizeID))
                    command.Parameters.AddWithValue("@ColorID", SetNullValue(String.IsNullOrWhiteSpace(_ColorID), _ColorID))
                    command.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
                    command.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    ' Zero counts as missing: a StdCost of 0 is sent as NULL, while 0.01 or -5 is
                    ' sent as given. Every Decimal below follows the same rule.
                    command.Parameters.AddWithValue("@StdCost", SetNullValue(_StdCost = Decimal.Zero, _StdCost))
                    command.Parameters.AddWithValue("@PriceSale", SetNullValue(_PriceSale = Decimal.Zero, _PriceSale))
                    command.Parameters.AddWithValue("@PriceLevel1", SetNullValue(_PriceLevel1 = Decimal.Zero, _PriceLevel1))
                    command.Parameters.AddWithValue("@PriceLevel2", SetNullValue(_PriceLevel2 = Decimal.Zero, _PriceLevel2))
                    command.Parameters.AddWithValue("@PriceLevel3", SetNullValue(_PriceLevel3 = Decimal.Zero, _PriceLevel3))
                    command.Parameters.AddWithValue("@PriceLevel4", SetNullValue(_PriceLevel4 = Decimal.Zero, _PriceLevel4))
                    command.Parameters.AddWithValue("@PriceLevel5", SetNullValue(_PriceLevel5 = Decimal.Zero, _PriceLevel5))
                    command.Parameters.AddWithValue("@PriceLevel6", SetNullValue(_PriceLevel6 = Decimal.Zero, _PriceLevel6))
                    command.Parameters.AddWithValue("@PriceLevel7", SetNullValue(_PriceLevel7 = Decimal.Zero, _PriceLevel7))
                    command.Parameters.AddWithValue("@PriceLevel8", SetNullValue(_PriceLevel8 = Decimal.Zero, _PriceLevel8))
                    command.Parameters.AddWithValue("@PriceLevel9", SetNullValue(_PriceLevel9 = Decimal.Zero, _PriceLevel9))
                    command.Parameters.AddWithValue("@MinQty", SetNullValue(_MinQty = Decimal.Zero, _MinQty))
                    command.Parameters.AddWithValue("@MaxQty", SetNullValue(_MaxQty = Decimal.Zero, _MaxQty))
                    command.Parameters.AddWithValue("@OrderQty", SetNullValue(_OrderQty = Decimal.Zero, _OrderQty))
                    ' A flag of "N" is non-blank and is saved as "N". Only an empty or whitespace
                    ' flag becomes NULL.
                    command.Parameters.AddWithValue("@IsShowScreen", SetNullValue(String.IsNullOrWhiteSpace(_IsShowScreen), _IsShowScreen))
                    command.Parameters.AddWithValue("@IsCalStock", SetNullValue(String.IsNullOrWhiteSpace(_IsCalStock), _IsCalStock))
                    command.Parameters.AddWithValue("@IsCalVat", SetNullValue(String.IsNullOrWhiteSpace(_IsCalVat), _IsCalVat))
                    command.Parameters.AddWithValue("@IsSell", SetNullValue(String.IsNullOrWhiteSpace(_IsSell), _IsSell))
                    command.Parameters.AddWithValue("@IsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(_IsSerialNo), _IsSerialNo))
                    command.Parameters.AddWithValue("@IsCollectPoints", SetNullValue(String.IsNullOrWhiteSpace(_IsCollectPoints), _IsCollectPoints))
                    command.Parameters.AddWithValue("@IsInputPrice", SetNullValue(String.IsNullOrWhiteSpace(_IsInputPrice), _IsInputPrice))
                    command.Parameters.AddWithValue("@IsAllowDiscount", SetNullValue(String.IsNullOrWhiteSpace(_IsAllowDiscount), _IsAllowDiscount))
                    command.Parameters.AddWithValue("@IsProductSet", SetNullValue(String.IsNullOrWhiteSpace(_IsProductSet), _IsProductSet))
                    ' A warranty period of 0 is saved as NULL, while negative values pass through
                    ' unchanged.
                    command.Parameters.AddWithValue("@WarrantyPeriod", SetNullValue(_WarrantyPeriod = 0, _WarrantyPeriod))
                    command.Parameters.AddWithValue("@WarrantyUnit", SetNullValue(String.IsNullOrWhiteSpace(_WarrantyUnit), _WarrantyUnit))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' DatabaseUtilities.DateIsNullOrEmpty alone decides whether a date becomes
                    ' NULL. Otherwise the DateTime is passed unchanged.
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' The affected-row count is discarded, so reaching the next line means only
                    ' that no exception occurred.
                    command.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            ' The exception is swallowed here, so Save's caller sees only False and must read the
            ' log for the cause.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Public, so callers can bypass Save and IsNew. It sends the same parameters as Insert, built
    ''' by the same rules, to CMUpdateCMProduct. It returns True even if no row has this ProductID,
    ''' because the affected-row count is not read.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("CMUpdateCMProduct", conn)
                    command.CommandType = CommandType.StoredProcedure
                    ' Every column value is sent, not only the changed ones. A property left blank
                    ' or zero is therefore passed as NULL even when the stored row holds a value.
                    command.Parameters.AddWithValue("@ProductID", _ProductID)
                    command.Parameters.AddWithValue("@ProductCode", SetNullValue(String.IsNullOrWhiteSpace(_ProductCode), _ProductCode))
                    command.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
                    command.Parameters.AddWithValue("@ProductNameEng", SetNullValue(String.IsNullOrWhiteSpace(_ProductNameEng), _ProductNameEng))
                    command.Parameters.AddWithValue("@ProductNameBill", SetNullValue(String.IsNullOrWhiteSpace(_ProductNameBill), _ProductNameBill))
                    command.Parameters.AddWithValue("@ProductNamePOS", SetNullValue(String.IsNullOrWhiteSpace(_ProductNamePOS), _ProductNamePOS))
                    command.Parameters.AddWithValue("@ProductBarCode", SetNullValue(String.IsNullOrWhiteSpace(_ProductBarCode), _ProductBarCode))
                    ' Same image rule as Insert: an object whose image was never set, or was
                    ' loaded as NULL, sends NULL.
                    command.Parameters.Add("@ProductImage", SqlDbType.Image).Value = If(_ProductImage IsNot Nothing AndAlso _ProductImage.Length <> 0, CObj(_ProductImage), DBNull.Value)
                    command.Parameters.AddWithValue("@CategoryID", SetNullValue(String.IsNullOrWhiteSpace(_CategoryID), _CategoryID))
                    command.Parameters.AddWithValue("@GroupID", SetNullValue(String.IsNullOrWhiteSpace(_GroupID), _GroupID))
                    command.Parameters.AddWithValue("@BrandID", SetNullValue(String.IsNullOrWhiteSpace(_BrandID), _BrandID))
                    command.Parameters.AddWithValue("@ModelID", SetNullValue(String.IsNullOrWhiteSpace(_ModelID), _ModelID))
                    command.Parameters.AddWithValue("@SizeID", SetNullValue(String.IsNullOrWhiteSpace(_SizeID), _SizeID))
                    command.Parameters.AddWithValue("@ColorID", SetNullValue(String.IsNullOrWhiteSpace(_ColorID), _ColorID))
                    command.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
                    command.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    command.Parameters.AddWithValue("@StdCost", SetNullValue(_StdCost = Decimal.Zero, _StdCost))
                    command.Parameters.AddWithValue("@PriceSale", SetNullValue(_PriceSale = Decimal.Zero, _PriceSale))
                    command.Parameters.AddWithValue("@PriceLevel1", SetNullValue(_PriceLevel1 = Decimal.Zero, _PriceLevel1))
                    command.Parameters.AddWithValue("@PriceLevel2", SetNullValue(_PriceLevel2 = Decimal.Zero, _PriceLevel2))
                    command.Parameters.AddWithValue("@PriceLevel3", SetNullValue(_PriceLevel3 = Decimal.Zero, _PriceLevel3))
                    command.Parameters.AddWithValue("@PriceLevel4", SetNullValue(_PriceLevel4 = Decimal.Zero, _PriceLevel4))
                    command.Parameters.AddWithValue("@PriceLevel5", SetNullValue(_PriceLevel5 = Decimal.Zero, _PriceLevel5))
                    command.Parameters.AddWithValue("@PriceLevel6", SetNullValue(_PriceLevel6 = Decimal.Zero, _PriceLevel6))
                    command.Parameters.AddWithValue("@PriceLevel7", SetNullValue(_PriceLevel7 = Decimal.Zero, _PriceLevel7))
                    command.Parameters.AddWithValue("@PriceLevel8", SetNullValue(_PriceLevel8 = Decimal.Zero, _PriceLevel8))
                    command.Parameters.AddWithValue("@PriceLevel9", SetNullValue(_PriceLevel9 = Decimal.Zero, _PriceLevel9))
                    command.Parameters.AddWithValue("@MinQty", SetNullValue(_MinQty = Decimal.Zero, _MinQty))
                    command.Parameters.AddWithValue("@MaxQty", SetNullValue(_MaxQty = Decimal.Zero, _MaxQty))
                    command.Parameters.AddWithValue("@OrderQty", SetNullValue(_OrderQty = Decimal.Zero, _OrderQty))
                    command.Parameters.AddWithValue("@IsShowScreen", SetNullValue(String.IsNullOrWhiteSpace(_IsShowScreen), _IsShowScreen))
                    command.Parameters.AddWithValue("@IsCalStock", SetNullValue(String.IsNullOrWhiteSpace(_IsCalStock), _IsCalStock))
                    command.Parameters.AddWithValue("@IsCalVat", SetNullValue(String.IsNullOrWhiteSpace(_IsCalVat), _IsCalVat))
                    command.Parameters.AddWithValue("@IsSell", SetNullValue(String.IsNullOrWhiteSpace(_IsSell), _IsSell))
                    command.Parameters.AddWithValue("@IsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(_IsSerialNo), _IsSerialNo))
                    command.Parameters.AddWithValue("@IsCollectPoints", SetNullValue(String.IsNullOrWhiteSpace(_IsCollectPoints), _IsCollectPoints))
                    command.Parameters.AddWithValue("@IsInputPrice", SetNullValue(String.IsNullOrWhiteSpace(_IsInputPrice), _IsInputPrice))
                    command.Parameters.AddWithValue("@IsAllowDiscount", SetNullValue(String.IsNullOrWhiteSpace(_IsAllowDiscount), _IsAllowDiscount))
                    command.Parameters.AddWithValue("@IsProductSet", SetNullValue(String.IsNullOrWhiteSpace(_IsProductSet), _IsProductSet))
                    command.Parameters.AddWithValue("@WarrantyPeriod", SetNullValue(_WarrantyPeriod = 0, _WarrantyPeriod))
                    command.Parameters.AddWithValue("@WarrantyUnit", SetNullValue(String.IsNullOrWhiteSpace(_WarrantyUnit), _WarrantyUnit))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    ' The affected-row count is ignored here as well.
                    command.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            ' Returns False instead of rethrowing, and Save passes this value straight to its
            ' caller.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Errors are logged and rethrown, so the caller can tell a failed call. A delete that matched
    ''' no row still looks the same as one that deleted a row.
    ''' </summary>
    Public Shared Sub Remove(ByVal ProductID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("CMDeleteCMProduct", conn)
                    command.CommandType = CommandType.StoredProcedure
                    ' Takes only an ID and touches no instance. An object already loaded with this
                    ' ID keeps its values and its IsNew of False, so a later Save on it would call
                    ' Update.
                    command.Parameters.AddWithValue("@ProductID", ProductID)
                    command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Both arguments are evaluated before the call, so the value is computed even when it is
    ''' replaced. The return type is Object so that one function can return either DBNull.Value or
    ''' the original String, Decimal, Integer or DateTime.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        Return If(isNullValue, DBNull.Value, value)
    End Function

End Class
