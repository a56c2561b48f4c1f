-- Stand-in for the Fishbowl inventory server's Firebird database, made up for this project.
-- This is NOT Fishbowl's own schema: it holds just the tables and columns that the SQL in
-- RalbeTix reads through FishbowlAPI.Connection on a Firebird connection, ported from
-- the MariaDB stand-in (stubs/fishbowl-db/schema.sql). Tables that none of that SQL reads are
-- left out, and so are many columns it does not read (dates, details, JSON custom fields),
-- except on so and customer, which keep all their MariaDB columns.
--
-- Firebird 3, dialect 3; start.sh loads this into a fresh database. Names are unquoted, so
-- Firebird stores them upper case and the program's spellings match. Ids are plain INTEGER keys
-- (nothing writes here); no foreign keys. Flags are SMALLINT 0/1, money and quantities
-- DECIMAL(18,9) (tax rates as fractions: 0.1 = 10 %), TEXT is BLOB SUB_TYPE TEXT.
-- Custom fields use the older layout: customfieldtype.tableId names, through tablereference,
-- the table that holds the values (custom*.info per customFieldId and recordId).

CREATE TABLE sysproperties (id INTEGER NOT NULL PRIMARY KEY,
    sysKey VARCHAR(64) NOT NULL UNIQUE, sysValue BLOB SUB_TYPE TEXT);

CREATE TABLE accountgroup (id INTEGER NOT NULL PRIMARY KEY, name VARCHAR(60) NOT NULL UNIQUE);

CREATE TABLE shipterms (id INTEGER NOT NULL PRIMARY KEY, name VARCHAR(60) NOT NULL UNIQUE,
    activeFlag SMALLINT DEFAULT 1 NOT NULL);

CREATE TABLE carrier (id INTEGER NOT NULL PRIMARY KEY, name VARCHAR(60) NOT NULL UNIQUE,
    description VARCHAR(256), scac VARCHAR(4), activeFlag SMALLINT DEFAULT 1 NOT NULL);

CREATE TABLE taxrate (
    id INTEGER NOT NULL PRIMARY KEY,
    name VARCHAR(60) NOT NULL UNIQUE,
    code VARCHAR(20) NOT NULL UNIQUE,
    description VARCHAR(255),
    typeId INTEGER DEFAULT 10 NOT NULL,             -- made up: 10 Percentage, 20 Flat Rate
    rate DECIMAL(18,9) NOT NULL,
    amount DECIMAL(18,9) NOT NULL,        -- for flat-rate types
    defaultFlag SMALLINT DEFAULT 0 NOT NULL,
    activeFlag SMALLINT DEFAULT 1 NOT NULL);

CREATE TABLE customer (
    id INTEGER NOT NULL PRIMARY KEY,
    accountId INTEGER NOT NULL,
    name VARCHAR(100) NOT NULL UNIQUE,
    number VARCHAR(60),
    parentId INTEGER,                               -- -> customer
    statusId INTEGER DEFAULT 10 NOT NULL,
    activeFlag SMALLINT DEFAULT 1 NOT NULL,
    defaultSalesmanId INTEGER, defaultPaymentTermsId INTEGER,
    defaultShipTermsId INTEGER,                     -- -> shipterms
    defaultCarrierId INTEGER,                       -- -> carrier
    taxRateId INTEGER,                              -- -> taxrate
    taxExempt SMALLINT DEFAULT 0 NOT NULL,
    creditLimit DECIMAL(18,9),
    note BLOB SUB_TYPE TEXT,
    url VARCHAR(256),
    customFields BLOB SUB_TYPE TEXT,                -- JSON: customfield.name -> value
    dateCreated TIMESTAMP DEFAULT CURRENT_TIMESTAMP NOT NULL,
    dateLastModified TIMESTAMP DEFAULT CURRENT_TIMESTAMP NOT NULL);

CREATE TABLE address (
    id INTEGER NOT NULL PRIMARY KEY,                -- 1 is the company's own address
    accountId INTEGER NOT NULL,
    name VARCHAR(100), addressName VARCHAR(100), address VARCHAR(255),
    city VARCHAR(60), zip VARCHAR(20), stateId INTEGER,
    countryId INTEGER,                              -- the program treats 2 as the US
    typeID INTEGER DEFAULT 50 NOT NULL,             -- 10 Ship To, 20 Bill To, 50 Main Office
    defaultFlag SMALLINT DEFAULT 0 NOT NULL,
    residentialFlag SMALLINT DEFAULT 0 NOT NULL,
    activeFlag SMALLINT DEFAULT 1 NOT NULL);

CREATE TABLE part (
    id INTEGER NOT NULL PRIMARY KEY,
    num VARCHAR(70) NOT NULL UNIQUE,
    description VARCHAR(255),
    uomId INTEGER NOT NULL,
    typeId INTEGER DEFAULT 10 NOT NULL,
    stdCost DECIMAL(18,9) NOT NULL,
    upc VARCHAR(31),
    activeFlag SMALLINT DEFAULT 1 NOT NULL);

CREATE TABLE product (
    id INTEGER NOT NULL PRIMARY KEY,
    num VARCHAR(70) NOT NULL UNIQUE,
    description VARCHAR(255),
    alertNote VARCHAR(256) DEFAULT '' NOT NULL,
    partId INTEGER,                                 -- -> part (NULL for kits)
    uomId INTEGER NOT NULL,
    price DECIMAL(18,9) NOT NULL,
    taxId INTEGER,                                  -- -> taxrate
    taxableFlag SMALLINT DEFAULT 1 NOT NULL,
    upc VARCHAR(31) DEFAULT '' NOT NULL,
    kitFlag SMALLINT DEFAULT 0 NOT NULL,
    activeFlag SMALLINT DEFAULT 1 NOT NULL);

CREATE TABLE partcost (id INTEGER NOT NULL PRIMARY KEY,
    partId INTEGER NOT NULL UNIQUE,                 -- -> part
    avgCost DECIMAL(18,9) NOT NULL, qty DECIMAL(18,9) NOT NULL,
    totalCost DECIMAL(18,9) NOT NULL);

CREATE TABLE vendorparts (
    id INTEGER NOT NULL PRIMARY KEY,
    partId INTEGER NOT NULL,                        -- -> part
    vendorId INTEGER NOT NULL,
    vendorPartNumber VARCHAR(70),
    lastCost DECIMAL(18,9),
    lastDate TIMESTAMP,
    defaultFlag SMALLINT DEFAULT 0 NOT NULL);
-- At most one default vendor per part (NULLs do not clash in a unique index).
CREATE UNIQUE INDEX u_vendorparts_default ON vendorparts
    COMPUTED BY (IIF(defaultFlag = 1, partId, NULL));

-- The first link by id is a product's category. productTreeId is a tree-node id.
CREATE TABLE producttotree (id INTEGER NOT NULL PRIMARY KEY,
    productId INTEGER NOT NULL, productTreeId INTEGER NOT NULL,
    UNIQUE (productId, productTreeId));

CREATE TABLE image (
    id INTEGER NOT NULL PRIMARY KEY,
    tableName VARCHAR(30) NOT NULL,                 -- 'Product'
    recordId INTEGER NOT NULL,
    imageFull BLOB SUB_TYPE TEXT);                  -- Base64 of a JPEG

-- Stock: plain tables here (views in Fishbowl). Quantities are in the part's uom;
-- qtyonhand.qty = qtyinventory.qtyOnHand.

CREATE TABLE locationgroup (id INTEGER NOT NULL PRIMARY KEY,
    name VARCHAR(60) NOT NULL UNIQUE, activeFlag SMALLINT DEFAULT 1 NOT NULL);

CREATE TABLE qtyonhand (id INTEGER NOT NULL PRIMARY KEY,
    partId INTEGER NOT NULL, locationGroupId INTEGER NOT NULL,
    qty DECIMAL(18,9) NOT NULL,
    UNIQUE (partId, locationGroupId));

CREATE TABLE qtyinventory (id INTEGER NOT NULL PRIMARY KEY,
    partId INTEGER NOT NULL, locationGroupId INTEGER NOT NULL,
    qtyOnHand DECIMAL(18,9) NOT NULL,
    qtyAllocatedPO DECIMAL(18,9) NOT NULL, qtyAllocatedSO DECIMAL(18,9) NOT NULL,
    qtyAllocatedMO DECIMAL(18,9) NOT NULL, qtyAllocatedTO DECIMAL(18,9) NOT NULL,
    qtyNotAvailable DECIMAL(18,9) NOT NULL, qtyDropShip DECIMAL(18,9) NOT NULL,
    qtyOnOrderPO DECIMAL(18,9) NOT NULL, qtyOnOrderSO DECIMAL(18,9) NOT NULL,
    UNIQUE (partId, locationGroupId));

-- Pricing rules. productInclTypeId (made up): 1 all, 2 one product, 3 a product-tree node.
CREATE TABLE pricingrule (
    id INTEGER NOT NULL PRIMARY KEY,
    name VARCHAR(60) NOT NULL,
    isActive SMALLINT DEFAULT 1 NOT NULL,
    productInclTypeId INTEGER DEFAULT 1 NOT NULL,
    productInclId INTEGER,
    paApplies SMALLINT DEFAULT 1 NOT NULL);

-- Custom fields. customfield.tableId: 97022306 Product, 2142022944 Customer, 1012013120 SO.

CREATE TABLE tablereference (id INTEGER NOT NULL PRIMARY KEY,
    tableId INTEGER NOT NULL UNIQUE,
    tableRefName VARCHAR(64) NOT NULL,              -- a table name in this database
    className VARCHAR(128));

CREATE TABLE customfieldtype (id INTEGER NOT NULL PRIMARY KEY, name VARCHAR(30) NOT NULL,
    tableId INTEGER NOT NULL);                      -- -> tablereference.tableId, 0: none

CREATE TABLE customfield (
    id INTEGER NOT NULL PRIMARY KEY,
    name VARCHAR(60) NOT NULL,
    customFieldTypeId INTEGER NOT NULL,             -- -> customfieldtype
    tableId INTEGER NOT NULL,                       -- the entity table, see above
    activeFlag SMALLINT DEFAULT 1 NOT NULL,
    sortOrder INTEGER DEFAULT 0 NOT NULL,
    UNIQUE (tableId, name));

CREATE TABLE customvarchar (id INTEGER NOT NULL PRIMARY KEY, customFieldId INTEGER NOT NULL,
    recordId INTEGER NOT NULL, info VARCHAR(256), UNIQUE (customFieldId, recordId));
CREATE TABLE custominteger (id INTEGER NOT NULL PRIMARY KEY, customFieldId INTEGER NOT NULL,
    recordId INTEGER NOT NULL, info INTEGER, UNIQUE (customFieldId, recordId));

-- Sales orders: only MySQL-only SQL reads them; kept with the MariaDB columns.
CREATE TABLE so (
    id INTEGER NOT NULL PRIMARY KEY,
    num VARCHAR(30) NOT NULL UNIQUE,
    customerId INTEGER NOT NULL,                    -- -> customer
    statusId INTEGER DEFAULT 10 NOT NULL,
    vendorPO VARCHAR(50), customerPO VARCHAR(50), customerContact VARCHAR(100),
    billToName VARCHAR(100), billToAddress VARCHAR(255), billToCity VARCHAR(60),
    billToZip VARCHAR(20), billToStateId INTEGER, billToCountryId INTEGER,
    shipToName VARCHAR(100), shipToAddress VARCHAR(255), shipToCity VARCHAR(60),
    shipToZip VARCHAR(20), shipToStateId INTEGER, shipToCountryId INTEGER,
    salesman VARCHAR(100), salesmanId INTEGER,
    locationGroupId INTEGER,                        -- -> locationgroup
    carrierId INTEGER,                              -- -> carrier
    taxRateId INTEGER,                              -- -> taxrate
    taxRate DECIMAL(18,9),
    paymentTermsId INTEGER,
    shipTermsId INTEGER,                            -- -> shipterms
    note BLOB SUB_TYPE TEXT, email VARCHAR(256), phone VARCHAR(256),
    subTotal DECIMAL(18,9) NOT NULL, totalTax DECIMAL(18,9) NOT NULL,
    totalPrice DECIMAL(18,9) NOT NULL,
    customFields BLOB SUB_TYPE TEXT,                -- JSON: customfield.name -> value
    dateCreated TIMESTAMP DEFAULT CURRENT_TIMESTAMP NOT NULL,
    dateIssued TIMESTAMP, dateFirstShip TIMESTAMP, dateCompleted TIMESTAMP,
    dateLastModified TIMESTAMP DEFAULT CURRENT_TIMESTAMP NOT NULL);

COMMIT;
