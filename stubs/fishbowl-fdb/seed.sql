-- Stand-in for the Fishbowl inventory server's Firebird database, made up for this project.
-- Made-up sample data with the ids and values of stubs/fishbowl-db/seed.sql for the tables and
-- columns ported (fewer rows for address, so and the custom-field values). Loaded after
-- schema.sql by start.sh on every start. VALUES follow the column order of schema.sql. Dates are
-- relative to CURRENT_TIMESTAMP (a number adds days).
--
-- Ids that tests can rely on:
--   location groups   1 Main Warehouse (active), 2 Showroom (active), 3 Old Depot (inactive)
--   account groups    1 Wholesale, 2 Retail
--   customers         1 Acme Cafe Pty Ltd, 2 Harbour Hardware, 3 Outback Outfitters, 4 Sunset Supply Inc.
--   products          1 CUP90, 2 BEANS1KG, 3 CUP8-BOX, 4 JUG600 (inactive), 5 TAMP58, 6 CAFE-KIT (kit, no part)
--   parts             1..5 P-1001..P-1005 (product n uses part n)
--   tax rates         1 GST 0.1 (default), 2 non 0
--   custom field type -> value table: Text and list types customvarchar (tableId 1001),
--                     Boolean custominteger (1004); Date, Number, Percent, Currency none (0),
--                     so the program reads no value for them

INSERT INTO sysproperties VALUES (1, 'QBVersion', 'QuickBooks Online');
INSERT INTO sysproperties VALUES (2, 'CompanyName', 'Bluegum Trading Co');
INSERT INTO sysproperties VALUES (3, 'StandInDescription', 'Made-up stand-in for a Fishbowl database (RalbeTix project)');

INSERT INTO accountgroup VALUES (1, 'Wholesale');
INSERT INTO accountgroup VALUES (2, 'Retail');

INSERT INTO shipterms VALUES (1, 'Prepaid & Billed', 1);
INSERT INTO shipterms VALUES (2, 'Prepaid', 1);
INSERT INTO shipterms VALUES (3, 'Freight Collect', 1);

INSERT INTO carrier VALUES (1, 'Will Call',   'Customer collects', NULL, 1);
INSERT INTO carrier VALUES (2, 'Delivery',    'Own delivery van', NULL, 1);
INSERT INTO carrier VALUES (3, 'FB-Delivery', 'Old delivery carrier', NULL, 0);

INSERT INTO taxrate VALUES (1, 'GST',      'GST', 'Goods and Services Tax 10%', 10, 0.1, 0, 1, 1);
INSERT INTO taxrate VALUES (2, 'GST Free', 'non', 'No tax',                     10, 0,   0, 0, 1);

INSERT INTO locationgroup VALUES (1, 'Main Warehouse', 1);
INSERT INTO locationgroup VALUES (2, 'Showroom', 1);
INSERT INTO locationgroup VALUES (3, 'Old Depot', 0);

INSERT INTO customer VALUES (1, 2, 'Acme Cafe Pty Ltd', 'C1001', NULL, 10, 1, 2, 2, 1, 2, 1, 0, 5000,
    'Deliveries before 7am only.', 'https://acmecafe.example',
    '{"Region": "Sydney Metro", "Account Opened": "2023-03-01", "Loyalty Member": "true", "Credit Score": "720", "Preferred Days": "Mon,Wed"}',
    CURRENT_TIMESTAMP - 400, CURRENT_TIMESTAMP);
INSERT INTO customer VALUES (2, 3, 'Harbour Hardware', 'C1002', NULL, 20, 1, 2, 2, 2, 2, 1, 0, 10000,
    NULL, 'https://harbourhw.example', '{"Region": "Tasmania"}', CURRENT_TIMESTAMP - 300, CURRENT_TIMESTAMP);
INSERT INTO customer VALUES (3, 4, 'Outback Outfitters', 'C1003', NULL, 30, 1, 3, 1, 3, 1, 1, 0, 0,
    'Account on hold: overdue invoices.', NULL, '{}', CURRENT_TIMESTAMP - 200, CURRENT_TIMESTAMP);
INSERT INTO customer VALUES (4, 5, 'Sunset Supply Inc.', 'C1004', NULL, 10, 1, 3, 2, 1, 2, 2, 1, 2500,
    'Export customer, no GST.', 'https://sunsetsupply.example', '{}', CURRENT_TIMESTAMP - 100, CURRENT_TIMESTAMP);

-- Only the company's own addresses (1 is read: Australia, countryId 1; 2 would be the US).
INSERT INTO address VALUES (1,  1, 'Bluegum Trading Co', 'Main Office', '12 Example Street', 'Sydney', '2000', 1, 1, 50, 1, 0, 1);
INSERT INTO address VALUES (2,  1, 'Bluegum Trading Co', 'Warehouse', '4 Depot Road', 'Alexandria', '2015', 1, 1, 10, 1, 0, 1);

-- Parts, products, costs

INSERT INTO part VALUES (1, 'P-1001', 'Espresso Cup 90ml', 1, 10, 2.50, '9300000000011', 1);
INSERT INTO part VALUES (2, 'P-1002', 'House Blend Coffee Beans', 3, 10, 18.00, '9300000000028', 1);
INSERT INTO part VALUES (3, 'P-1003', 'Paper Cup 8oz', 1, 10, 0.12, '9300000000035', 1);
INSERT INTO part VALUES (4, 'P-1004', 'Milk Jug 600ml', 1, 10, 9.00, '9300000000042', 1);
INSERT INTO part VALUES (5, 'P-1005', 'Tamper 58mm', 1, 10, 15.00, '9300000000059', 1);

INSERT INTO product VALUES (1, 'CUP90', 'Espresso Cup 90ml', 'Fragile: pack with care',
    1, 1, 4.95, 1, 1, '9300000000011', 0, 1);
INSERT INTO product VALUES (2, 'BEANS1KG', 'House Blend Coffee Beans', '',
    2, 3, 32.00, 2, 0, '9300000000028', 0, 1);
INSERT INTO product VALUES (3, 'CUP8-BOX', 'Paper Cup 8oz (box of 12)', '',
    3, 2, 3.00, 1, 1, '9300000000301', 0, 1);
INSERT INTO product VALUES (4, 'JUG600', 'Milk Jug 600ml', 'Discontinued',
    4, 1, 19.95, 1, 1, '9300000000042', 0, 0);
INSERT INTO product VALUES (5, 'TAMP58', 'Tamper 58mm', '',
    5, 1, 29.95, 1, 1, '9300000000059', 0, 1);
INSERT INTO product VALUES (6, 'CAFE-KIT', 'Cafe Starter Kit', '',
    NULL, 1, 49.00, 1, 1, '9300000000066', 1, 1);

INSERT INTO partcost VALUES (1, 1, 2.45,  149, 365.05);
INSERT INTO partcost VALUES (2, 2, 17.20, 40,  688.00);
INSERT INTO partcost VALUES (3, 3, 0.115, 720, 82.80);
INSERT INTO partcost VALUES (4, 4, 8.80,  3,   26.40);
INSERT INTO partcost VALUES (5, 5, 14.50, 6,   87.00);

-- Part 1 and part 3 have two vendors each: the default one is not the one bought from last.
INSERT INTO vendorparts VALUES (1, 1, 1, 'CW-90',    2.40,  CURRENT_TIMESTAMP - 30, 1);
INSERT INTO vendorparts VALUES (2, 1, 2, 'PP-ESP90', 2.55,  CURRENT_TIMESTAMP - 5,  0);
INSERT INTO vendorparts VALUES (3, 2, 3, 'HR-HB1',   16.50, CURRENT_TIMESTAMP - 12, 1);
INSERT INTO vendorparts VALUES (4, 3, 2, 'PP-C8',    0.11,  CURRENT_TIMESTAMP - 10, 1);
INSERT INTO vendorparts VALUES (5, 3, 1, 'CW-C8',    0.13,  CURRENT_TIMESTAMP - 40, 0);
INSERT INTO vendorparts VALUES (6, 4, 1, 'CW-J600',  8.50,  CURRENT_TIMESTAMP - 90, 1);
INSERT INTO vendorparts VALUES (7, 5, 1, 'CW-T58',   14.00, CURRENT_TIMESTAMP - 20, 1);

-- Stock (part uom); qtyonhand.qty = qtyinventory.qtyOnHand.

INSERT INTO qtyonhand VALUES (1, 1, 1, 120);
INSERT INTO qtyonhand VALUES (2, 1, 2, 24);
INSERT INTO qtyonhand VALUES (3, 1, 3, 5);
INSERT INTO qtyonhand VALUES (4, 2, 1, 40);
INSERT INTO qtyonhand VALUES (5, 3, 1, 600);
INSERT INTO qtyonhand VALUES (6, 3, 2, 120);
INSERT INTO qtyonhand VALUES (7, 4, 1, 3);
INSERT INTO qtyonhand VALUES (8, 5, 2, 6);

INSERT INTO qtyinventory VALUES (1, 1, 1, 120, 0, 10, 0, 0,  2, 0, 0,  0);
INSERT INTO qtyinventory VALUES (2, 1, 2, 24,  0, 0,  0, 0,  0, 0, 0,  0);
INSERT INTO qtyinventory VALUES (3, 1, 3, 5,   0, 0,  0, 0,  0, 0, 0,  0);
INSERT INTO qtyinventory VALUES (4, 2, 1, 40,  0, 4,  1, 0,  0, 0, 20, 0);
INSERT INTO qtyinventory VALUES (5, 3, 1, 600, 0, 36, 0, 12, 0, 0, 0,  0);
INSERT INTO qtyinventory VALUES (6, 3, 2, 120, 0, 12, 0, 0,  0, 0, 0,  0);
INSERT INTO qtyinventory VALUES (7, 4, 1, 3,   0, 0,  0, 0,  0, 0, 0,  0);
INSERT INTO qtyinventory VALUES (8, 5, 2, 6,   0, 1,  0, 0,  0, 0, 0,  0);

-- Product tree links, pricing rules, images. Tree nodes: 1 Products, 2 Cups & Glassware, 3 Coffee.
-- Product 1 is in two nodes (2 first, so 2 is its category); product 5 and the kit are in none.

INSERT INTO producttotree VALUES (1, 1, 2);
INSERT INTO producttotree VALUES (2, 3, 2);
INSERT INTO producttotree VALUES (3, 2, 3);
INSERT INTO producttotree VALUES (4, 4, 2);
INSERT INTO producttotree VALUES (5, 1, 3);

-- id, name, isActive, productInclTypeId, productInclId (3: a tree node), paApplies
INSERT INTO pricingrule VALUES (1, 'Wholesale cups 10% off', 1, 3, 2, 1);
INSERT INTO pricingrule VALUES (2, 'Beans bulk price', 1, 2, 2, 1);
INSERT INTO pricingrule VALUES (3, 'Old coffee promo', 0, 3, 3, 1);

-- A real 16x16 baseline JPEG, Base64.
INSERT INTO image VALUES (1, 'Product', 1, '/9j/4AAQSkZJRgABAQAAAQABAAD/2wBDAAUDBAQEAwUEBAQFBQUGBwwIBwcHBw8LCwkMEQ8SEhEPERETFhwXExQaFRERGCEYGh0dHx8fExciJCIeJBweHx7/2wBDAQUFBQcGBw4ICA4eFBEUHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh7/wAARCAAQABADASIAAhEBAxEB/8QAHwAAAQUBAQEBAQEAAAAAAAAAAAECAwQFBgcICQoL/8QAtRAAAgEDAwIEAwUFBAQAAAF9AQIDAAQRBRIhMUEGE1FhByJxFDKBkaEII0KxwRVS0fAkM2JyggkKFhcYGRolJicoKSo0NTY3ODk6Q0RFRkdISUpTVFVWV1hZWmNkZWZnaGlqc3R1dnd4eXqDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uHi4+Tl5ufo6erx8vP09fb3+Pn6/8QAHwEAAwEBAQEBAQEBAQAAAAAAAAECAwQFBgcICQoL/8QAtREAAgECBAQDBAcFBAQAAQJ3AAECAxEEBSExBhJBUQdhcRMiMoEIFEKRobHBCSMzUvAVYnLRChYkNOEl8RcYGRomJygpKjU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6goOEhYaHiImKkpOUlZaXmJmaoqOkpaanqKmqsrO0tba3uLm6wsPExcbHyMnK0tPU1dbX2Nna4uPk5ebn6Onq8vP09fb3+Pn6/9oADAMBAAIRAxEAPwBnwu8ADxkNQJ1P7B9j8v8A5d/M3793+0MY2+/Wr3xA8BDwebADU/t32vzP+Xfy9mzb/tHOd36VN8MvFp8Hi/A037b9r8v/AJb+Xs2bv9k5zu/SrvjzxWfFxsSdN+x/ZfM/5beZu3bf9kYxt/WvkqldW3Po8DiJcys9D//Z');

-- Custom fields

INSERT INTO tablereference VALUES (1, 97022306,   'Product',         'Product');
INSERT INTO tablereference VALUES (2, 2142022944, 'Customer',        'Customer');
INSERT INTO tablereference VALUES (3, 1012013120, 'SO',              'SalesOrder');
INSERT INTO tablereference VALUES (4, 1001,       'customvarchar',   'CustomVarchar');
INSERT INTO tablereference VALUES (7, 1004,       'custominteger',   'CustomInteger');

INSERT INTO customfieldtype VALUES (1, 'Text', 1001);
INSERT INTO customfieldtype VALUES (2, 'Date', 0);
INSERT INTO customfieldtype VALUES (3, 'Number', 0);
INSERT INTO customfieldtype VALUES (4, 'Percent', 0);
INSERT INTO customfieldtype VALUES (5, 'Currency', 0);
INSERT INTO customfieldtype VALUES (6, 'Boolean', 1004);
INSERT INTO customfieldtype VALUES (7, 'Multi-Select List', 1001);
INSERT INTO customfieldtype VALUES (8, 'Single-Select List', 1001);
INSERT INTO customfieldtype VALUES (9, 'Multi-Line Text', 1001);

INSERT INTO customfield VALUES (1,  'Colour',            1, 97022306, 1, 1);
INSERT INTO customfield VALUES (2,  'Launch Date',       2, 97022306, 1, 2);
INSERT INTO customfield VALUES (3,  'Shelf Life Days',   3, 97022306, 1, 3);
INSERT INTO customfield VALUES (4,  'Fragile',           6, 97022306, 1, 4);
INSERT INTO customfield VALUES (5,  'Grade',             7, 97022306, 1, 5);
INSERT INTO customfield VALUES (6,  'Care Instructions', 9, 97022306, 1, 6);
INSERT INTO customfield VALUES (7,  'Old Code',          1, 97022306, 0, 7);
INSERT INTO customfield VALUES (8,  'Region',            1, 2142022944, 1, 1);
INSERT INTO customfield VALUES (9,  'Account Opened',    2, 2142022944, 1, 2);
INSERT INTO customfield VALUES (10, 'Loyalty Member',    6, 2142022944, 1, 3);
INSERT INTO customfield VALUES (11, 'Credit Score',      3, 2142022944, 1, 4);
INSERT INTO customfield VALUES (12, 'PelleNia Job No',   1, 1012013120, 1, 1);
INSERT INTO customfield VALUES (13, 'Delivery Window',   7, 1012013120, 1, 2);
INSERT INTO customfield VALUES (14, 'Rush',              6, 1012013120, 1, 3);
INSERT INTO customfield VALUES (15, 'Preferred Days',    7, 2142022944, 1, 5);
INSERT INTO customfield VALUES (16, 'Required By',       2, 1012013120, 1, 4);
INSERT INTO customfield VALUES (17, 'Deposit',           5, 1012013120, 1, 5);

INSERT INTO customvarchar VALUES (1, 1, 1, 'White');
INSERT INTO customvarchar VALUES (2, 1, 2, 'Brown');
INSERT INTO customvarchar VALUES (3, 1, 3, 'Kraft');
INSERT INTO customvarchar VALUES (4, 5, 1, 'A');
INSERT INTO customvarchar VALUES (5, 6, 1, 'Dishwasher safe. Do not microwave.');
INSERT INTO customvarchar VALUES (6, 8, 1, 'Sydney Metro');
INSERT INTO customvarchar VALUES (7, 8, 2, 'Tasmania');
INSERT INTO customvarchar VALUES (8, 12, 1, 'PN-5001');
INSERT INTO customvarchar VALUES (9, 15, 1, 'Mon,Wed');
INSERT INTO custominteger VALUES (1, 4, 1, 1);
INSERT INTO custominteger VALUES (2, 4, 5, 0);
INSERT INTO custominteger VALUES (3, 10, 1, 1);
INSERT INTO custominteger VALUES (4, 14, 1, 0);

-- Sales orders 1 and 2 of the MariaDB seed (only MySQL-only SQL reads them)

INSERT INTO so VALUES (1, '10001', 1, 60, 'PN-5001', 'PO-7788', 'Sam Lee',
    'Acme Cafe Accounts', 'PO Box 100', 'Newtown', '2042', 1, 1,
    'Acme Cafe Pty Ltd', '1 Bean Lane' || ASCII_CHAR(10) || 'Rear entrance', 'Newtown', '2042', 1, 1,
    'jsmith', 2, 1, 2, 1, 0.1, 2, 1, 'Leave at the rear door.', 'sam@acmecafe.example', '02 9555 0101',
    75.40, 7.54, 82.94, '{"PelleNia Job No": "PN-5001", "Rush": "false", "Deposit": "20.00"}',
    CURRENT_TIMESTAMP - 4, CURRENT_TIMESTAMP - 4, CURRENT_TIMESTAMP - 2, CURRENT_TIMESTAMP - 2, CURRENT_TIMESTAMP);
INSERT INTO so VALUES (2, '10002', 2, 20, 'PN-5002', 'HH-2231', 'Priya Patel',
    'Harbour Hardware', '88 Wharf Street', 'Hobart', '7000', 6, 1,
    'Harbour Hardware Store 2', '5 Quay Parade', 'Launceston', '7250', 6, 1,
    'jsmith', 2, 2, 2, 1, 0.1, 2, 2, NULL, 'priya@harbourhw.example', '03 6200 0202',
    125.95, 3.00, 128.95, '{"PelleNia Job No": "PN-5002", "Delivery Window": "Morning"}',
    CURRENT_TIMESTAMP - 1, CURRENT_TIMESTAMP - 1, NULL, NULL, CURRENT_TIMESTAMP);

COMMIT;
