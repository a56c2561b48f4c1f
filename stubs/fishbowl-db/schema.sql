-- Stand-in for the Fishbowl inventory server's MySQL database, made up for this project.
-- This is NOT Fishbowl's own schema: it holds just the tables and columns that the SQL in
-- RalbeTix reads, plus the columns a Fishbowl
-- API stand-in writes when it applies CSV imports and that later sync steps read.
--
-- Conventions
--  * The server runs with lower_case_table_names=1: table names here are lower case and the
--    program's mixed-case spellings (SO, TaxRate, QTYONHAND, TABLEREFERENCE ...) resolve to them.
--    Column names are camelCase as the code spells them; MariaDB compares them case-insensitively.
--  * Every id is INT AUTO_INCREMENT, so writers may omit it. There are no foreign keys (writers
--    may insert in any order); the "-> table" notes say what an id refers to.
--  * Flags are TINYINT(1) 0/1. Dates are DATETIME. Money is DECIMAL(28,9), quantities DECIMAL(28,9).
--  * Tax rates are fractions (0.1 = 10 %).
--  * Custom-field JSON (TEXT columns, valid JSON is CHECKed):
--      product.customFields   object keyed by customfield.id (as text), each value an object
--                             {"name": customfield.name, "type": customfieldtype.name, "value": text}
--                             e.g. {"1": {"name": "Colour", "type": "Text", "value": "White"}}
--                             (matches CustomFieldInfo {Name, Type, Value} and the "wsField,fbFieldId"
--                             mapping, which identifies Fishbowl fields by id).
--      customer.customFields, so.customFields
--                             object of customfield.name -> value (text), e.g. {"Region": "Sydney"}
--                             (the form the API stand-in writes from a CSV import).
--  * Things the VB code reads straight into String/Double without a DBNull check, so a writer
--    must not leave them NULL for kitFlag = 0 products (frmImport.ProductsAsync.vb:64-80): product.alertNote,
--    len, width, height, weight, upc, customFields, and sizeUomId / weightUomId / uomId must point
--    at an existing uom row. Defaults below cover the non-id ones.
--
-- Small lookup tables (type/status ids) are filled by seed.sql, not here.

SET NAMES utf8mb4;
SET foreign_key_checks = 0;

-- ---------------------------------------------------------------------------------------------
-- Geography, company, system
-- ---------------------------------------------------------------------------------------------

CREATE TABLE countryconst (
    id            INT NOT NULL AUTO_INCREMENT,
    name          VARCHAR(64) NOT NULL,
    abbreviation  VARCHAR(10) NOT NULL,        -- ISO 3166 alpha-2
    PRIMARY KEY (id),
    UNIQUE KEY u_countryconst_name (name)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='Countries. The program treats id 2 as the United States (frmImport.ItemHelpers.vb:177-186).';

CREATE TABLE stateconst (
    id            INT NOT NULL AUTO_INCREMENT,
    code          VARCHAR(21) NOT NULL,
    name          VARCHAR(64) NOT NULL,
    countryId     INT NOT NULL,                -- -> countryconst
    PRIMARY KEY (id),
    KEY k_stateconst_country (countryId, code)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE sysproperties (
    id            INT NOT NULL AUTO_INCREMENT,
    sysKey        VARCHAR(64) NOT NULL,
    sysValue      TEXT NULL,
    PRIMARY KEY (id),
    UNIQUE KEY u_sysproperties_key (sysKey)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE sysuser (
    id            INT NOT NULL AUTO_INCREMENT,
    userName      VARCHAR(100) NOT NULL,
    userPwd       VARCHAR(64) NULL,            -- Base64 of the MD5 digest of the UTF-8 password
    firstName     VARCHAR(64) NULL,
    lastName      VARCHAR(64) NULL,
    initials      VARCHAR(5) NULL,
    email         VARCHAR(256) NULL,
    phone         VARCHAR(64) NULL,
    activeFlag    TINYINT(1) NOT NULL DEFAULT 1,
    dateCreated   DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    dateLastModified DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    UNIQUE KEY u_sysuser_username (userName)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='Users; so.salesman holds userName as text, customer.defaultSalesmanId / so.salesmanId the id.';

-- ---------------------------------------------------------------------------------------------
-- Accounts, customers, vendors, addresses, contacts
-- ---------------------------------------------------------------------------------------------

CREATE TABLE accounttype (
    id            INT NOT NULL,
    name          VARCHAR(30) NOT NULL,
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='Made-up ids: 10 Customer, 20 Vendor, 30 Company.';

CREATE TABLE account (
    id            INT NOT NULL AUTO_INCREMENT,
    typeId        INT NOT NULL DEFAULT 10,     -- -> accounttype
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='One row per customer / vendor / the company; address and contact rows hang off accountId.';

CREATE TABLE accountgroup (
    id            INT NOT NULL AUTO_INCREMENT,
    name          VARCHAR(60) NOT NULL,
    PRIMARY KEY (id),
    UNIQUE KEY u_accountgroup_name (name)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='Customer groups (setting CustomerAccountGroupIDs holds these ids).';

CREATE TABLE accountgrouprelation (
    id            INT NOT NULL AUTO_INCREMENT,
    accountId     INT NOT NULL,                -- -> account
    groupId       INT NOT NULL,                -- -> accountgroup
    PRIMARY KEY (id),
    UNIQUE KEY u_accountgrouprelation (accountId, groupId),
    KEY k_accountgrouprelation_group (groupId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE customerstatus (
    id            INT NOT NULL,
    name          VARCHAR(30) NOT NULL,
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='10 Normal, 20 Preferred, 30 Hold Sales, 40 Hold Shipment, 50 Hold All.';

CREATE TABLE paymentterms (
    id            INT NOT NULL AUTO_INCREMENT,
    name          VARCHAR(60) NOT NULL,
    typeId        INT NOT NULL DEFAULT 20,     -- made up: 10 COD, 20 Net days
    netDays       INT NOT NULL DEFAULT 0,
    discount      DECIMAL(28,9) NOT NULL DEFAULT 0,    -- early-payment discount, fraction
    discountDays  INT NOT NULL DEFAULT 0,
    nextMonth     TINYINT(1) NOT NULL DEFAULT 0,       -- due in the month after (end of month)
    defaultTerm   TINYINT(1) NOT NULL DEFAULT 0,
    activeFlag    TINYINT(1) NOT NULL DEFAULT 1,
    dateCreated   DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    dateLastModified DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    UNIQUE KEY u_paymentterms_name (name)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE shipterms (
    id            INT NOT NULL AUTO_INCREMENT,
    name          VARCHAR(60) NOT NULL,
    activeFlag    TINYINT(1) NOT NULL DEFAULT 1,
    PRIMARY KEY (id),
    UNIQUE KEY u_shipterms_name (name)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE carrier (
    id            INT NOT NULL AUTO_INCREMENT,
    name          VARCHAR(60) NOT NULL,
    description   VARCHAR(256) NULL,
    scac          VARCHAR(4) NULL,
    activeFlag    TINYINT(1) NOT NULL DEFAULT 1,
    PRIMARY KEY (id),
    UNIQUE KEY u_carrier_name (name)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='ExportNewCustomer needs an active carrier named Delivery or FB-Delivery (frmImport.NewCustomer.vb:103).';

CREATE TABLE taxratetype (
    id            INT NOT NULL,
    name          VARCHAR(30) NOT NULL,
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='Made-up ids: 10 Percentage, 20 Flat Rate.';

CREATE TABLE taxrate (
    id            INT NOT NULL AUTO_INCREMENT,
    name          VARCHAR(60) NOT NULL,
    code          VARCHAR(20) NOT NULL,
    description   VARCHAR(255) NULL,
    typeId        INT NOT NULL DEFAULT 10,     -- -> taxratetype
    rate          DECIMAL(28,9) NOT NULL DEFAULT 0,    -- fraction: 0.1 = 10 %
    amount        DECIMAL(28,9) NOT NULL DEFAULT 0,    -- for flat-rate types
    defaultFlag   TINYINT(1) NOT NULL DEFAULT 0,
    activeFlag    TINYINT(1) NOT NULL DEFAULT 1,
    dateCreated   DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    dateLastModified DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    UNIQUE KEY u_taxrate_name (name),
    UNIQUE KEY u_taxrate_code (code)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE customer (
    id                    INT NOT NULL AUTO_INCREMENT,
    accountId             INT NOT NULL,                -- -> account
    name                  VARCHAR(100) NOT NULL,
    number                VARCHAR(60) NULL,
    parentId              INT NULL,                    -- -> customer (parent account)
    statusId              INT NOT NULL DEFAULT 10,     -- -> customerstatus
    activeFlag            TINYINT(1) NOT NULL DEFAULT 1,
    defaultSalesmanId     INT NULL,                    -- -> sysuser
    defaultPaymentTermsId INT NULL,                    -- -> paymentterms
    defaultShipTermsId    INT NULL,                    -- -> shipterms
    defaultCarrierId      INT NULL,                    -- -> carrier
    taxRateId             INT NULL,                    -- -> taxrate
    taxExempt             TINYINT(1) NOT NULL DEFAULT 0,
    creditLimit           DECIMAL(28,9) NULL,
    note                  TEXT NULL,
    url                   VARCHAR(256) NULL,
    customFields          TEXT NULL CHECK (customFields IS NULL OR JSON_VALID(customFields)),
    dateCreated           DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    dateLastModified      DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    UNIQUE KEY u_customer_name (name),
    KEY k_customer_account (accountId),
    KEY k_customer_number (number)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='customFields: JSON object customfield.name -> value.';

CREATE TABLE vendor (
    id            INT NOT NULL AUTO_INCREMENT,
    accountId     INT NOT NULL,                -- -> account
    name          VARCHAR(100) NOT NULL,
    activeFlag    TINYINT(1) NOT NULL DEFAULT 1,
    dateCreated   DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    dateLastModified DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    UNIQUE KEY u_vendor_name (name)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE addresstype (
    id            INT NOT NULL,
    name          VARCHAR(15) NOT NULL,
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='10 Ship To, 20 Bill To, 30 Remit To, 40 Home, 50 Main Office.';

CREATE TABLE address (
    id            INT NOT NULL AUTO_INCREMENT,
    accountId     INT NOT NULL,                -- -> account
    name          VARCHAR(100) NULL,            -- addressee (printed on the label)
    addressName   VARCHAR(100) NULL,            -- its own label, e.g. "Main Office"
    address       VARCHAR(255) NULL,            -- street lines, separated by newlines
    city          VARCHAR(60) NULL,
    zip           VARCHAR(20) NULL,
    stateId       INT NULL,                    -- -> stateconst
    countryId     INT NULL,                    -- -> countryconst
    typeID        INT NOT NULL DEFAULT 50,     -- -> addresstype
    defaultFlag   TINYINT(1) NOT NULL DEFAULT 0,
    residentialFlag TINYINT(1) NOT NULL DEFAULT 0,
    activeFlag    TINYINT(1) NOT NULL DEFAULT 1,
    PRIMARY KEY (id),
    KEY k_address_account (accountId, typeID)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='id 1 is the company''s own address (SELECT CountryID FROM Address WHERE ID = 1).';

CREATE TABLE contacttype (
    id            INT NOT NULL,
    name          VARCHAR(15) NOT NULL,
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='10 Home, 20 Main, 30 Mobile, 40 Fax, 50 Email, 60 Pager, 70 Web, 80 Other, 90 Work.';

CREATE TABLE contact (
    id            INT NOT NULL AUTO_INCREMENT,
    accountId     INT NOT NULL,                -- -> account
    addressId     INT NULL,                    -- -> address
    contactName   VARCHAR(100) NULL,
    datus         VARCHAR(255) NULL,            -- the number / e-mail / URL itself
    typeId        INT NOT NULL,                -- -> contacttype
    defaultFlag   TINYINT(1) NOT NULL DEFAULT 0,
    PRIMARY KEY (id),
    KEY k_contact_account (accountId, typeId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- ---------------------------------------------------------------------------------------------
-- Units, parts, products, costs
-- ---------------------------------------------------------------------------------------------

CREATE TABLE uom (
    id            INT NOT NULL AUTO_INCREMENT,
    name          VARCHAR(30) NOT NULL,
    code          VARCHAR(10) NOT NULL,
    description   VARCHAR(256) NULL,
    uomType       INT NOT NULL DEFAULT 1,      -- made up: 1 Count, 2 Weight, 3 Length
    integral      TINYINT(1) NOT NULL DEFAULT 0,
    activeFlag    TINYINT(1) NOT NULL DEFAULT 1,
    PRIMARY KEY (id),
    UNIQUE KEY u_uom_code (code)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE uomconversion (
    id            INT NOT NULL AUTO_INCREMENT,
    fromUomId     INT NOT NULL,                -- -> uom
    toUomId       INT NOT NULL,                -- -> uom
    multiply      DECIMAL(28,9) NOT NULL,
    factor        DECIMAL(28,9) NOT NULL,
    description   VARCHAR(256) NULL,
    PRIMARY KEY (id),
    UNIQUE KEY u_uomconversion (fromUomId, toUomId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='qty in toUom = qty in fromUom * multiply / factor; at most one row per (from, to): the code reads it with a scalar subquery.';

CREATE TABLE parttype (
    id            INT NOT NULL,
    name          VARCHAR(30) NOT NULL,
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='Made-up ids: 10 Inventory, 20 Service, 30 Non-Inventory, 40 Internal Use, 60 Shipping.';

CREATE TABLE part (
    id            INT NOT NULL AUTO_INCREMENT,
    num           VARCHAR(70) NOT NULL,
    description   VARCHAR(255) NULL,
    details       TEXT NULL,
    uomId         INT NOT NULL,                -- -> uom (stock is kept in this unit)
    typeId        INT NOT NULL DEFAULT 10,     -- -> parttype
    stdCost       DECIMAL(28,9) NOT NULL DEFAULT 0,   -- per part uom
    upc           VARCHAR(31) NULL,
    activeFlag    TINYINT(1) NOT NULL DEFAULT 1,
    dateCreated   DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    dateLastModified DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    UNIQUE KEY u_part_num (num)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE product (
    id            INT NOT NULL AUTO_INCREMENT,
    num           VARCHAR(70) NOT NULL,
    description   VARCHAR(255) NULL,
    details       TEXT NULL,
    alertNote     VARCHAR(256) NOT NULL DEFAULT '',
    partId        INT NULL,                    -- -> part (NULL for kits)
    uomId         INT NOT NULL,                -- -> uom (the selling unit; may differ from part.uomId)
    price         DECIMAL(28,9) NOT NULL DEFAULT 0,   -- per product uom
    taxId         INT NULL,                    -- -> taxrate (the code falls back to 1 when NULL)
    taxableFlag   TINYINT(1) NOT NULL DEFAULT 1,
    len           DECIMAL(28,9) NOT NULL DEFAULT 0,
    width         DECIMAL(28,9) NOT NULL DEFAULT 0,
    height        DECIMAL(28,9) NOT NULL DEFAULT 0,
    sizeUomId     INT NULL,                    -- -> uom
    weight        DECIMAL(28,9) NOT NULL DEFAULT 0,
    weightUomId   INT NULL,                    -- -> uom
    upc           VARCHAR(31) NOT NULL DEFAULT '',
    sku           VARCHAR(31) NULL,
    url           VARCHAR(256) NULL,
    kitFlag       TINYINT(1) NOT NULL DEFAULT 0,
    sellableInOtherUoms TINYINT(1) NOT NULL DEFAULT 0,
    defaultSoItemType INT NOT NULL DEFAULT 10, -- -> soitemtype
    activeFlag    TINYINT NOT NULL DEFAULT 1,  -- read as a number (= 1), not as a TINYINT(1) boolean
    customFields  TEXT NOT NULL DEFAULT '{}' CHECK (JSON_VALID(customFields)),
    dateCreated   DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    dateLastModified DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    UNIQUE KEY u_product_num (num),
    KEY k_product_part (partId),
    KEY k_product_kit (kitFlag)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='customFields: JSON object keyed by customfield.id -> {"name","type","value"}.';

CREATE TABLE partcost (
    id            INT NOT NULL AUTO_INCREMENT,
    partId        INT NOT NULL,                -- -> part
    avgCost       DECIMAL(28,9) NOT NULL DEFAULT 0,   -- per part uom
    qty           DECIMAL(28,9) NOT NULL DEFAULT 0,
    totalCost     DECIMAL(28,9) NOT NULL DEFAULT 0,
    dateCreated   DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    dateLastModified DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    UNIQUE KEY u_partcost_part (partId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE vendorparts (
    id            INT NOT NULL AUTO_INCREMENT,
    partId        INT NOT NULL,                -- -> part
    vendorId      INT NOT NULL,                -- -> vendor
    vendorPartNumber VARCHAR(70) NULL,
    uomId         INT NULL,                    -- -> uom
    lastCost      DECIMAL(28,9) NULL,          -- per part uom
    lastDate      DATETIME NULL,
    leadTime      INT NULL,
    qtyMin        DECIMAL(28,9) NULL,
    defaultFlag   TINYINT(1) NOT NULL DEFAULT 0,
    -- At most one default vendor per part: the cost queries join "defaultFlag = 1" and a second
    -- default row duplicates the product row (frmImport.ProductsAsync.vb:194-197).
    defaultPartId INT AS (IF(defaultFlag = 1, partId, NULL)) PERSISTENT,
    PRIMARY KEY (id),
    UNIQUE KEY u_vendorparts_default (defaultPartId),
    KEY k_vendorparts_part (partId, defaultFlag),
    KEY k_vendorparts_lastdate (partId, lastDate)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE producttree (
    id            INT NOT NULL AUTO_INCREMENT,
    name          VARCHAR(60) NOT NULL,
    description   VARCHAR(256) NULL,
    parentId      INT NULL,                    -- -> producttree; NULL for the root
    PRIMARY KEY (id),
    KEY k_producttree_parent (parentId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE producttotree (
    id            INT NOT NULL AUTO_INCREMENT,
    productId     INT NOT NULL,                -- -> product
    productTreeId INT NOT NULL,                -- -> producttree
    PRIMARY KEY (id),
    UNIQUE KEY u_producttotree (productId, productTreeId),
    KEY k_producttotree_tree (productTreeId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='The first link by id is a product''s category (frmImport.ProductsAsync.vb:49).';

CREATE TABLE image (
    id            INT NOT NULL AUTO_INCREMENT,
    tableName     VARCHAR(30) NOT NULL,        -- 'Product' (or 'Part')
    recordId      INT NOT NULL,                -- id in that table
    type          INT NOT NULL DEFAULT 10,     -- made up: 10 Full
    imageFull     LONGTEXT NULL,               -- Base64 of the image file (JPEG)
    imageThumbnail LONGTEXT NULL,              -- Base64, optional
    dateLastModified DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    KEY k_image_record (tableName, recordId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- ---------------------------------------------------------------------------------------------
-- Stock. In Fishbowl these three are views over location-level tables; here they are plain
-- tables, so whoever changes stock must keep all three in step:
--   qtyinventorytotals.qtyOnHand = qtyonhand.qty = qtyinventory.qtyOnHand,
--   qtyinventorytotals.qtyAllocated = qtyinventory.qtyAllocatedPO + SO + MO + TO,
--   qtyNotAvailable and qtyDropShip equal in both. Quantities are in the PART's uom.
-- ---------------------------------------------------------------------------------------------

CREATE TABLE locationgroup (
    id            INT NOT NULL AUTO_INCREMENT,
    name          VARCHAR(60) NOT NULL,
    activeFlag    TINYINT(1) NOT NULL DEFAULT 1,
    dateLastModified DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    UNIQUE KEY u_locationgroup_name (name)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE qtyinventorytotals (
    id              INT NOT NULL AUTO_INCREMENT,
    partId          INT NOT NULL,              -- -> part
    locationGroupId INT NOT NULL,              -- -> locationgroup
    qtyOnHand       DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyAllocated    DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyNotAvailable DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyDropShip     DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyOnOrder      DECIMAL(28,9) NOT NULL DEFAULT 0,
    PRIMARY KEY (id),
    UNIQUE KEY u_qtyinventorytotals (partId, locationGroupId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE qtyonhand (
    id              INT NOT NULL AUTO_INCREMENT,
    partId          INT NOT NULL,              -- -> part
    locationGroupId INT NOT NULL,              -- -> locationgroup
    qty             DECIMAL(28,9) NOT NULL DEFAULT 0,
    PRIMARY KEY (id),
    UNIQUE KEY u_qtyonhand (partId, locationGroupId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE qtyinventory (
    id              INT NOT NULL AUTO_INCREMENT,
    partId          INT NOT NULL,              -- -> part
    locationGroupId INT NOT NULL,              -- -> locationgroup
    qtyOnHand       DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyAllocatedPO  DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyAllocatedSO  DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyAllocatedMO  DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyAllocatedTO  DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyNotAvailable DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyDropShip     DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyOnOrderPO    DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyOnOrderSO    DECIMAL(28,9) NOT NULL DEFAULT 0,
    PRIMARY KEY (id),
    UNIQUE KEY u_qtyinventory (partId, locationGroupId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- ---------------------------------------------------------------------------------------------
-- Pricing rules
-- ---------------------------------------------------------------------------------------------

CREATE TABLE pricingrule (
    id                  INT NOT NULL AUTO_INCREMENT,
    name                VARCHAR(60) NOT NULL,
    description         VARCHAR(256) NULL,
    isActive            TINYINT(1) NOT NULL DEFAULT 1,
    -- which products: made-up ids 1 all products, 2 one product (productInclId = product.id),
    -- 3 a product-tree node (productInclId = producttree.id; the code's only known value)
    productInclTypeId   INT NOT NULL DEFAULT 1,
    productInclId       INT NULL,
    -- price adjustment: paTypeId made up: 10 percent off base price, 20 amount off base price,
    -- 30 fixed price (paAmount), 40 percent markup on cost
    paApplies           TINYINT(1) NOT NULL DEFAULT 1,
    paTypeId            INT NOT NULL DEFAULT 10,
    paPercent           DECIMAL(28,9) NOT NULL DEFAULT 0,   -- fraction: 0.1 = 10 %
    paAmount            DECIMAL(28,9) NOT NULL DEFAULT 0,
    paBaseAmountTypeId  INT NOT NULL DEFAULT 1,             -- made up: 1 product price, 2 avg cost
    -- which customers: made-up ids 1 all customers, 2 one customer (customerInclId = customer.id),
    -- 3 a customer group (customerInclId = accountgroup.id)
    customerInclTypeId  INT NOT NULL DEFAULT 1,
    customerInclId      INT NULL,
    qtyApplies          TINYINT(1) NOT NULL DEFAULT 0,
    qtyMin              DECIMAL(28,9) NULL,
    qtyMax              DECIMAL(28,9) NULL,
    dateApplies         TINYINT(1) NOT NULL DEFAULT 0,
    dateBegin           DATETIME NULL,
    dateEnd             DATETIME NULL,
    isAutoApply         TINYINT(1) NOT NULL DEFAULT 1,
    isTier2             TINYINT(1) NOT NULL DEFAULT 0,
    dateCreated         DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    dateLastModified    DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    KEY k_pricingrule_product (productInclTypeId, productInclId, isActive, paApplies)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- ---------------------------------------------------------------------------------------------
-- Custom fields (both generations the code knows)
--   customfield.tableId: the entity table (97022306 Product, 2142022944 Customer, 1012013120 SO;
--   tablereference has rows for these).
--   customfieldtype has NO tableId column: frmImport.NewCustomer.vb:288 filters the join of customfield
--   and customfieldtype on an unqualified "tableid", which is ambiguous when both tables have
--   one. The older lookup (frmImport.ItemHelpers.vb:109, frmImport.ProductQueries.vb:41: SELECT TABLEID FROM CustomFieldType)
--   belongs to the older schema and fails here.
--   The value tables named in tablereference hold legacy per-record values (CustomFieldID,
--   RecordID, INFO); newer data sits in product/customer/so.customFields JSON.
-- ---------------------------------------------------------------------------------------------

CREATE TABLE tablereference (
    id            INT NOT NULL AUTO_INCREMENT,
    tableId       INT NOT NULL,
    tableRefName  VARCHAR(64) NOT NULL,        -- a table name in this database
    className     VARCHAR(128) NULL,
    PRIMARY KEY (id),
    UNIQUE KEY u_tablereference_tableid (tableId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE customfieldtype (
    id            INT NOT NULL,
    name          VARCHAR(30) NOT NULL,
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='1 Text, 2 Date, 3 Number, 4 Percent, 5 Currency, 6 Boolean, 7 Multi-Select List, 8 Single-Select List, 9 Multi-Line Text.';

CREATE TABLE customfieldlist (
    id            INT NOT NULL AUTO_INCREMENT,
    name          VARCHAR(60) NOT NULL,
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE customfieldlistitem (
    id            INT NOT NULL AUTO_INCREMENT,
    listId        INT NOT NULL,                -- -> customfieldlist
    name          VARCHAR(60) NOT NULL,
    sortOrder     INT NOT NULL DEFAULT 0,
    PRIMARY KEY (id),
    KEY k_customfieldlistitem_list (listId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE customfield (
    id                INT NOT NULL AUTO_INCREMENT,
    name              VARCHAR(60) NOT NULL,
    description       VARCHAR(256) NULL,
    customFieldTypeId INT NOT NULL,            -- -> customfieldtype
    tableId           INT NOT NULL,            -- -> tablereference.tableId (entity table)
    listId            INT NULL,                -- -> customfieldlist (list types)
    required          TINYINT(1) NOT NULL DEFAULT 0,
    activeFlag        TINYINT(1) NOT NULL DEFAULT 1,
    sortOrder         INT NOT NULL DEFAULT 0,
    PRIMARY KEY (id),
    UNIQUE KEY u_customfield_name (tableId, name),
    KEY k_customfield_table (tableId, activeFlag, sortOrder)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE customvarchar (
    id            INT NOT NULL AUTO_INCREMENT,
    customFieldId INT NOT NULL,                -- -> customfield
    recordId      INT NOT NULL,                -- id in the customfield's entity table
    info          VARCHAR(256) NULL,
    PRIMARY KEY (id),
    UNIQUE KEY u_customvarchar (customFieldId, recordId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='Legacy values of Text, list and Multi-Line fields.';

CREATE TABLE customtimestamp (
    id            INT NOT NULL AUTO_INCREMENT,
    customFieldId INT NOT NULL,
    recordId      INT NOT NULL,
    info          DATETIME NULL,
    PRIMARY KEY (id),
    UNIQUE KEY u_customtimestamp (customFieldId, recordId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='Legacy values of Date fields.';

CREATE TABLE customdecimal (
    id            INT NOT NULL AUTO_INCREMENT,
    customFieldId INT NOT NULL,
    recordId      INT NOT NULL,
    info          DECIMAL(28,9) NULL,
    PRIMARY KEY (id),
    UNIQUE KEY u_customdecimal (customFieldId, recordId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='Legacy values of Number, Percent and Currency fields.';

CREATE TABLE custominteger (
    id            INT NOT NULL AUTO_INCREMENT,
    customFieldId INT NOT NULL,
    recordId      INT NOT NULL,
    info          INT NULL,
    PRIMARY KEY (id),
    UNIQUE KEY u_custominteger (customFieldId, recordId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='Legacy values of Boolean fields (0/1).';

-- ---------------------------------------------------------------------------------------------
-- Sales orders
-- ---------------------------------------------------------------------------------------------

CREATE TABLE sostatus (
    id            INT NOT NULL,
    name          VARCHAR(30) NOT NULL,
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='10 Estimate, 20 Issued, 25 In Progress, 60 Fulfilled, 70 Closed Short, 80 Voided.';

CREATE TABLE soitemtype (
    id            INT NOT NULL,
    name          VARCHAR(30) NOT NULL,
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE soitemstatus (
    id            INT NOT NULL,
    name          VARCHAR(30) NOT NULL,
    PRIMARY KEY (id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='Made-up ids: 10 Entered, 30 Picking, 40 Partial, 50 Picked, 60 Fulfilled, 70 Closed Short, 80 Voided.';

CREATE TABLE so (
    id               INT NOT NULL AUTO_INCREMENT,
    num              VARCHAR(30) NOT NULL,
    customerId       INT NOT NULL,             -- -> customer
    statusId         INT NOT NULL DEFAULT 10,  -- -> sostatus
    vendorPO         VARCHAR(50) NULL,         -- InsertOrder finds the new SO by this (PelleNia ref)
    customerPO       VARCHAR(50) NULL,
    customerContact  VARCHAR(100) NULL,
    billToName       VARCHAR(100) NULL,
    billToAddress    VARCHAR(255) NULL,
    billToCity       VARCHAR(60) NULL,
    billToZip        VARCHAR(20) NULL,
    billToStateId    INT NULL,                 -- -> stateconst
    billToCountryId  INT NULL,                 -- -> countryconst
    shipToName       VARCHAR(100) NULL,
    shipToAddress    VARCHAR(255) NULL,
    shipToCity       VARCHAR(60) NULL,
    shipToZip        VARCHAR(20) NULL,
    shipToStateId    INT NULL,
    shipToCountryId  INT NULL,
    salesman         VARCHAR(100) NULL,         -- sysuser.userName, as text
    salesmanId       INT NULL,                 -- -> sysuser
    locationGroupId  INT NULL,                 -- -> locationgroup
    carrierId        INT NULL,                 -- -> carrier
    taxRateId        INT NULL,                 -- -> taxrate
    taxRate          DECIMAL(28,9) NULL,       -- fraction, copied from taxrate
    paymentTermsId   INT NULL,                 -- -> paymentterms
    shipTermsId      INT NULL,                 -- -> shipterms
    note             TEXT NULL,
    email            VARCHAR(256) NULL,
    phone            VARCHAR(256) NULL,
    subTotal         DECIMAL(28,9) NOT NULL DEFAULT 0,
    totalTax         DECIMAL(28,9) NOT NULL DEFAULT 0,
    totalPrice       DECIMAL(28,9) NOT NULL DEFAULT 0,
    customFields     TEXT NULL CHECK (customFields IS NULL OR JSON_VALID(customFields)),
    dateCreated      DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    dateIssued       DATETIME NULL,
    dateFirstShip    DATETIME NULL,
    dateCompleted    DATETIME NULL,
    dateLastModified DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    UNIQUE KEY u_so_num (num),
    KEY k_so_vendorpo (vendorPO),
    KEY k_so_customer (customerId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='customFields: JSON object customfield.name -> value.';

CREATE TABLE soitem (
    id                       INT NOT NULL AUTO_INCREMENT,
    soId                     INT NOT NULL,     -- -> so
    soLineItem               INT NOT NULL DEFAULT 1,
    typeId                   INT NOT NULL DEFAULT 10,  -- -> soitemtype
    statusId                 INT NOT NULL DEFAULT 10,  -- -> soitemstatus
    productId                INT NULL,         -- -> product (NULL for note/misc lines)
    productNum               VARCHAR(70) NULL,
    description              VARCHAR(255) NULL,
    qtyOrdered               DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyFulfilled             DECIMAL(28,9) NOT NULL DEFAULT 0,
    qtyPicked                DECIMAL(28,9) NOT NULL DEFAULT 0,
    uomId                    INT NULL,         -- -> uom
    unitPrice                DECIMAL(28,9) NOT NULL DEFAULT 0,
    totalPrice               DECIMAL(28,9) NOT NULL DEFAULT 0,
    taxableFlag              TINYINT(1) NOT NULL DEFAULT 1,
    taxId                    INT NULL,         -- -> taxrate
    taxRate                  DECIMAL(28,9) NULL,       -- fraction
    note                     TEXT NULL,
    dateScheduledFulfillment DATETIME NULL,
    dateLastFulfillment      DATETIME NULL,
    dateLastModified         DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
    PRIMARY KEY (id),
    KEY k_soitem_so (soId, soLineItem)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE postso (
    id            INT NOT NULL AUTO_INCREMENT,
    soId          INT NOT NULL,                -- -> so
    extRefNumber  VARCHAR(64) NULL,            -- invoice number in the accounting system
    dateCreated   DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    postDate      DATETIME NULL,
    PRIMARY KEY (id),
    KEY k_postso_so (soId),
    KEY k_postso_datecreated (dateCreated)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci
  COMMENT='One row per posting (invoice) of a sales order.';

CREATE TABLE postsoitem (
    id            INT NOT NULL AUTO_INCREMENT,
    postSoId      INT NOT NULL,                -- -> postso
    soItemId      INT NOT NULL,                -- -> soitem
    qty           DECIMAL(28,9) NOT NULL DEFAULT 0,
    totalPrice    DECIMAL(28,9) NOT NULL DEFAULT 0,   -- line total (the code divides by qty)
    PRIMARY KEY (id),
    KEY k_postsoitem_postso (postSoId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

SET foreign_key_checks = 1;
