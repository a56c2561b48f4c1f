-- Stand-in for the Fishbowl inventory server's MySQL database, made up for this project.
-- Made-up sample data (names, addresses, e-mail domains under .example). Dates are relative to
-- NOW() so posted invoices stay "recent". Loaded after schema.sql by start.sh on every start.
--
-- Ids that tests can rely on:
--   location groups   1 Main Warehouse (active), 2 Showroom (active), 3 Old Depot (inactive)
--   sysuser           1 admin / password admin (API login), 2 jsmith Jane Smith (salesperson),
--                     3 bwong Ben Wong (salesperson), 4 kjones Kim Jones (inactive)
--   customers         1 Acme Cafe Pty Ltd (C1001), 2 Harbour Hardware (C1002),
--                     3 Outback Outfitters (C1003, Hold Sales), 4 Sunset Supply Inc. (C1004, US)
--   products          1 CUP90, 2 BEANS1KG (kg), 3 CUP8-BOX (sold per box of 12, part kept in ea),
--                     4 JUG600 (inactive), 5 TAMP58, 6 CAFE-KIT (kitFlag 1, no part)
--   parts             1..5 P-1001..P-1005 (product n uses part n)
--   uom               1 ea, 2 box, 3 kg, 4 cm; uomconversion 1 ea->box (1/12), 2 box->ea (12/1)
--   tax rates         1 GST 0.1 (default), 2 non 0
--   sales orders      1 10001 (fulfilled, posted 2 days ago as postso 1, vendorPO PN-5001),
--                     2 10002 (issued), 3 10003 (fulfilled, posted 60 days ago as postso 2),
--                     4 10004 (estimate)

SET NAMES utf8mb4;

-- ---------------------------------------------------------------------------------------------
-- Lookups
-- ---------------------------------------------------------------------------------------------

INSERT INTO countryconst (id, name, abbreviation) VALUES
    (1, 'AUSTRALIA', 'AU'),
    (2, 'UNITED STATES', 'US'),
    (3, 'NEW ZEALAND', 'NZ'),
    (4, 'CANADA', 'CA'),
    (5, 'UNITED KINGDOM', 'GB');

INSERT INTO stateconst (id, code, name, countryId) VALUES
    (1, 'NSW', 'New South Wales', 1),
    (2, 'VIC', 'Victoria', 1),
    (3, 'QLD', 'Queensland', 1),
    (4, 'WA', 'Western Australia', 1),
    (5, 'SA', 'South Australia', 1),
    (6, 'TAS', 'Tasmania', 1),
    (7, 'ACT', 'Australian Capital Territory', 1),
    (8, 'NT', 'Northern Territory', 1),
    (9, 'CA', 'California', 2),
    (10, 'NY', 'New York', 2),
    (11, 'TX', 'Texas', 2),
    (12, 'AUK', 'Auckland', 3);

INSERT INTO accounttype (id, name) VALUES (10, 'Customer'), (20, 'Vendor'), (30, 'Company');

INSERT INTO addresstype (id, name) VALUES
    (10, 'Ship To'), (20, 'Bill To'), (30, 'Remit To'), (40, 'Home'), (50, 'Main Office');

INSERT INTO contacttype (id, name) VALUES
    (10, 'Home'), (20, 'Main'), (30, 'Mobile'), (40, 'Fax'), (50, 'Email'),
    (60, 'Pager'), (70, 'Web'), (80, 'Other'), (90, 'Work');

INSERT INTO customerstatus (id, name) VALUES
    (10, 'Normal'), (20, 'Preferred'), (30, 'Hold Sales'), (40, 'Hold Shipment'), (50, 'Hold All');

INSERT INTO sostatus (id, name) VALUES
    (10, 'Estimate'), (20, 'Issued'), (25, 'In Progress'), (60, 'Fulfilled'),
    (70, 'Closed Short'), (80, 'Voided');

INSERT INTO soitemtype (id, name) VALUES
    (10, 'Sale'), (11, 'Misc. Sale'), (12, 'Drop Ship'), (20, 'Credit Return'),
    (30, 'Discount Percentage'), (31, 'Discount Amount'), (40, 'Subtotal'),
    (50, 'Assoc. Price'), (60, 'Shipping'), (70, 'Tax'), (80, 'Kit'), (90, 'Note');

INSERT INTO soitemstatus (id, name) VALUES
    (10, 'Entered'), (30, 'Picking'), (40, 'Partial'), (50, 'Picked'), (60, 'Fulfilled'),
    (70, 'Closed Short'), (80, 'Voided');

INSERT INTO parttype (id, name) VALUES
    (10, 'Inventory'), (20, 'Service'), (30, 'Non-Inventory'), (40, 'Internal Use'), (60, 'Shipping');

INSERT INTO taxratetype (id, name) VALUES (10, 'Percentage'), (20, 'Flat Rate');

INSERT INTO customfieldtype (id, name) VALUES
    (1, 'Text'), (2, 'Date'), (3, 'Number'), (4, 'Percent'), (5, 'Currency'), (6, 'Boolean'),
    (7, 'Multi-Select List'), (8, 'Single-Select List'), (9, 'Multi-Line Text');

-- ---------------------------------------------------------------------------------------------
-- System
-- ---------------------------------------------------------------------------------------------

INSERT INTO sysproperties (id, sysKey, sysValue) VALUES
    (1, 'QBVersion', 'QuickBooks Online'),
    (2, 'CompanyName', 'Bluegum Trading Co'),
    (3, 'StandInDescription', 'Made-up stand-in for a Fishbowl database (RalbeTix project)');

-- userPwd = Base64(MD5(UTF-8 password)): admin -> admin, the others -> sales
INSERT INTO sysuser (id, userName, userPwd, firstName, lastName, initials, email, phone, activeFlag) VALUES
    (1, 'admin',  'ISMvKXpXpadDiUoOSoAfww==', 'Admin', 'User',  'AU', 'admin@bluegum.example', '02 9000 0000', 1),
    (2, 'jsmith', 'ntCDsUNuX0DvmEsoJV7vGA==', 'Jane',  'Smith', 'JS', 'jane.smith@bluegum.example', '0400 000 002', 1),
    (3, 'bwong',  'ntCDsUNuX0DvmEsoJV7vGA==', 'Ben',   'Wong',  'BW', 'ben.wong@bluegum.example', '0400 000 003', 1),
    (4, 'kjones', 'ntCDsUNuX0DvmEsoJV7vGA==', 'Kim',   'Jones', 'KJ', 'kim.jones@bluegum.example', NULL, 0);

INSERT INTO paymentterms (id, name, typeId, netDays, discount, discountDays, nextMonth, defaultTerm, activeFlag) VALUES
    (1, 'COD',     10, 0,  0,    0, 0, 0, 1),
    (2, 'Net 30',  20, 30, 0,    0, 0, 1, 1),
    (3, 'Net 14',  20, 14, 0.02, 7, 0, 0, 0);

INSERT INTO shipterms (id, name, activeFlag) VALUES
    (1, 'Prepaid & Billed', 1), (2, 'Prepaid', 1), (3, 'Freight Collect', 1);

INSERT INTO carrier (id, name, description, activeFlag) VALUES
    (1, 'Will Call',   'Customer collects', 1),
    (2, 'Delivery',    'Own delivery van', 1),
    (3, 'FB-Delivery', 'Old delivery carrier', 0);

INSERT INTO taxrate (id, name, code, description, typeId, rate, defaultFlag, activeFlag, dateLastModified) VALUES
    (1, 'GST',      'GST', 'Goods and Services Tax 10%', 10, 0.1, 1, 1, NOW() - INTERVAL 100 DAY),
    (2, 'GST Free', 'non', 'No tax',                      10, 0,   0, 1, NOW() - INTERVAL 100 DAY);

INSERT INTO locationgroup (id, name, activeFlag) VALUES
    (1, 'Main Warehouse', 1),
    (2, 'Showroom', 1),
    (3, 'Old Depot', 0);

-- ---------------------------------------------------------------------------------------------
-- Accounts: 1 the company, 2-5 and 9 customers, 6-8 vendors
-- ---------------------------------------------------------------------------------------------

INSERT INTO account (id, typeId) VALUES
    (1, 30), (2, 10), (3, 10), (4, 10), (5, 10), (6, 20), (7, 20), (8, 20), (9, 10);

INSERT INTO accountgroup (id, name) VALUES (1, 'Wholesale'), (2, 'Retail');

INSERT INTO accountgrouprelation (id, accountId, groupId) VALUES
    (1, 2, 1), (2, 3, 1), (3, 4, 2), (4, 9, 1);

INSERT INTO customer (id, accountId, name, number, statusId, activeFlag, defaultSalesmanId,
                      defaultPaymentTermsId, defaultShipTermsId, defaultCarrierId, taxRateId,
                      taxExempt, creditLimit, note, url, customFields, dateCreated) VALUES
    (1, 2, 'Acme Cafe Pty Ltd', 'C1001', 10, 1, 2, 2, 1, 2, 1, 0, 5000,
        'Deliveries before 7am only.', 'https://acmecafe.example',
        '{"Region": "Sydney Metro", "Account Opened": "2023-03-01", "Loyalty Member": "true", "Credit Score": "720", "Preferred Days": "Mon,Wed"}',
        NOW() - INTERVAL 400 DAY),
    (2, 3, 'Harbour Hardware', 'C1002', 20, 1, 2, 2, 2, 2, 1, 0, 10000,
        NULL, 'https://harbourhw.example', '{"Region": "Tasmania"}', NOW() - INTERVAL 300 DAY),
    (3, 4, 'Outback Outfitters', 'C1003', 30, 1, 3, 1, 3, 1, 1, 0, 0,
        'Account on hold: overdue invoices.', NULL, '{}', NOW() - INTERVAL 200 DAY),
    (4, 5, 'Sunset Supply Inc.', 'C1004', 10, 1, 3, 2, 1, 2, 2, 1, 2500,
        'Export customer, no GST.', 'https://sunsetsupply.example', '{}', NOW() - INTERVAL 100 DAY);

-- A branch of Acme Cafe with no addresses of its own: it uses its parent's.
INSERT INTO customer (id, accountId, name, number, parentId, statusId, activeFlag, defaultSalesmanId,
                      defaultPaymentTermsId, taxExempt, customFields) VALUES
    (5, 9, 'Acme Cafe Kiosk', 'C1005', 1, 10, 1, 2, 2, 0, '{"Region": "Sydney Metro"}');

INSERT INTO vendor (id, accountId, name, activeFlag) VALUES
    (1, 6, 'Ceramics Wholesale Pty Ltd', 1),
    (2, 7, 'Pacific Packaging', 1),
    (3, 8, 'Highland Roasters', 1);

-- Address 1 is the company's own (Australia, countryId 1; the program treats 2 as the US).
INSERT INTO address (id, accountId, name, addressName, address, city, zip, stateId, countryId, typeID, defaultFlag, activeFlag) VALUES
    (1,  1, 'Bluegum Trading Co', 'Main Office', '12 Example Street', 'Sydney', '2000', 1, 1, 50, 1, 1),
    (2,  1, 'Bluegum Trading Co', 'Warehouse', '4 Depot Road', 'Alexandria', '2015', 1, 1, 10, 1, 1),
    (3,  2, 'Acme Cafe Pty Ltd', 'Main Office', '1 Bean Lane', 'Newtown', '2042', 1, 1, 50, 1, 1),
    (4,  2, 'Acme Cafe Accounts', 'Bill To', 'PO Box 100', 'Newtown', '2042', 1, 1, 20, 1, 1),
    (5,  2, 'Acme Cafe Pty Ltd', 'Ship To', '1 Bean Lane\nRear entrance', 'Newtown', '2042', 1, 1, 10, 1, 1),
    (6,  3, 'Harbour Hardware', 'Main Office', '88 Wharf Street', 'Hobart', '7000', 6, 1, 50, 1, 1),
    (7,  3, 'Harbour Hardware', 'Bill To', '88 Wharf Street', 'Hobart', '7000', 6, 1, 20, 1, 1),
    (8,  3, 'Harbour Hardware', 'Ship To', '88 Wharf Street', 'Hobart', '7000', 6, 1, 10, 1, 1),
    (9,  3, 'Harbour Hardware Store 2', 'Ship To - Store 2', '5 Quay Parade', 'Launceston', '7250', 6, 1, 10, 0, 1),
    (10, 4, 'Outback Outfitters', 'Main Office', '23 Red Dirt Road', 'Alice Springs', '0870', 8, 1, 50, 1, 1),
    (11, 4, 'Outback Outfitters', 'Bill To', '23 Red Dirt Road', 'Alice Springs', '0870', 8, 1, 20, 1, 1),
    (12, 4, 'Outback Outfitters', 'Ship To', '23 Red Dirt Road', 'Alice Springs', '0870', 8, 1, 10, 1, 1),
    (13, 5, 'Sunset Supply Inc.', 'Main Office', '400 Ocean Avenue', 'Santa Monica', '90401', 9, 2, 50, 1, 1),
    (14, 5, 'Sunset Supply Inc.', 'Bill To', '400 Ocean Avenue', 'Santa Monica', '90401', 9, 2, 20, 1, 1),
    (15, 5, 'Sunset Supply Warehouse', 'Ship To', '1200 Harbor Blvd', 'Long Beach', '90802', 9, 2, 10, 1, 1);

INSERT INTO contact (id, accountId, addressId, contactName, datus, typeId, defaultFlag) VALUES
    (1,  1, 1,  'Front Desk',   '02 9000 0000', 20, 1),
    (2,  1, 1,  'Front Desk',   'sales@bluegum.example', 50, 1),
    (3,  2, 3,  'Sam Lee',      '02 9555 0101', 20, 1),
    (4,  2, 3,  'Sam Lee',      '0400 555 101', 30, 1),
    (5,  2, 3,  'Sam Lee',      'sam@acmecafe.example', 50, 1),
    (6,  2, 4,  'Accounts',     'accounts@acmecafe.example', 50, 0),
    (7,  3, 6,  'Priya Patel',  '03 6200 0202', 20, 1),
    (8,  3, 6,  'Priya Patel',  'priya@harbourhw.example', 50, 1),
    (9,  3, 6,  'Priya Patel',  '03 6200 0203', 40, 1),
    (10, 4, 10, 'Dan Murphy',   '08 8950 0303', 20, 1),
    (11, 4, 10, 'Dan Murphy',   'dan@outback.example', 50, 1),
    (12, 5, 13, 'Maria Garcia', '+1 310 555 0404', 20, 1),
    (13, 5, 13, 'Maria Garcia', 'maria@sunsetsupply.example', 50, 1),
    (14, 5, 13, 'Maria Garcia', 'https://sunsetsupply.example', 70, 1),
    (15, 9, NULL, 'Kim Nguyen',   '0400 555 505', 30, 1);

-- ---------------------------------------------------------------------------------------------
-- Units, parts, products, costs
-- ---------------------------------------------------------------------------------------------

INSERT INTO uom (id, name, code, description, uomType, integral, activeFlag) VALUES
    (1, 'Each', 'ea', 'A single item', 1, 1, 1),
    (2, 'Box', 'box', 'Box of 12 each', 1, 1, 1),
    (3, 'Kilogram', 'kg', 'Kilogram', 2, 0, 1),
    (4, 'Centimeter', 'cm', 'Centimeter', 3, 0, 1);

-- qty in toUom = qty in fromUom * multiply / factor: 24 ea -> 2 box, 2 box -> 24 ea
INSERT INTO uomconversion (id, fromUomId, toUomId, multiply, factor, description) VALUES
    (1, 1, 2, 1, 12, '12 ea = 1 box'),
    (2, 2, 1, 12, 1, '1 box = 12 ea');

INSERT INTO part (id, num, description, details, uomId, typeId, stdCost, upc, activeFlag) VALUES
    (1, 'P-1001', 'Espresso Cup 90ml', 'White porcelain espresso cup', 1, 10, 2.50, '9300000000011', 1),
    (2, 'P-1002', 'House Blend Coffee Beans', 'Medium roast, sold by weight', 3, 10, 18.00, '9300000000028', 1),
    (3, 'P-1003', 'Paper Cup 8oz', 'Single paper cup; stocked in each', 1, 10, 0.12, '9300000000035', 1),
    (4, 'P-1004', 'Milk Jug 600ml', 'Stainless steel milk jug', 1, 10, 9.00, '9300000000042', 1),
    (5, 'P-1005', 'Tamper 58mm', 'Aluminium tamper', 1, 10, 15.00, '9300000000059', 1);

INSERT INTO product (id, num, description, details, alertNote, partId, uomId, price, taxId, taxableFlag,
                     len, width, height, sizeUomId, weight, weightUomId, upc, sku, kitFlag,
                     activeFlag, customFields, dateCreated) VALUES
    (1, 'CUP90', 'Espresso Cup 90ml', 'White porcelain espresso cup, 90 ml.', 'Fragile: pack with care',
        1, 1, 4.95, 1, 1, 7, 7, 6, 4, 0.12, 3, '9300000000011', 'CUP90', 0, 1,
        '{"1": {"name": "Colour", "type": "Text", "value": "White"}, "2": {"name": "Launch Date", "type": "Date", "value": "2024-02-01"}, "4": {"name": "Fragile", "type": "Boolean", "value": "true"}, "5": {"name": "Grade", "type": "Multi-Select List", "value": "A"}, "6": {"name": "Care Instructions", "type": "Multi-Line Text", "value": "Dishwasher safe. Do not microwave."}}',
        NOW() - INTERVAL 500 DAY),
    (2, 'BEANS1KG', 'House Blend Coffee Beans', 'Medium roast whole beans, priced per kg.', '',
        2, 3, 32.00, 2, 0, 20, 12, 8, 4, 1, 3, '9300000000028', 'BEANS1KG', 0, 1,
        '{"1": {"name": "Colour", "type": "Text", "value": "Brown"}, "3": {"name": "Shelf Life Days", "type": "Number", "value": "180"}}',
        NOW() - INTERVAL 450 DAY),
    (3, 'CUP8-BOX', 'Paper Cup 8oz (box of 12)', 'Paper cups sold per box of 12; stock is kept in each.', '',
        3, 2, 3.00, 1, 1, 30, 10, 10, 4, 0.3, 3, '9300000000301', 'CUP8-BOX', 0, 1,
        '{"1": {"name": "Colour", "type": "Text", "value": "Kraft"}}',
        NOW() - INTERVAL 400 DAY),
    (4, 'JUG600', 'Milk Jug 600ml', 'Discontinued stainless steel milk jug.', 'Discontinued',
        4, 1, 19.95, 1, 1, 12, 9, 10, 4, 0.25, 3, '9300000000042', 'JUG600', 0, 0,
        '{}', NOW() - INTERVAL 700 DAY),
    (5, 'TAMP58', 'Tamper 58mm', 'Aluminium tamper for 58 mm baskets.', '',
        5, 1, 29.95, 1, 1, 8, 6, 6, 4, 0.4, 3, '9300000000059', 'TAMP58', 0, 1,
        '{"4": {"name": "Fragile", "type": "Boolean", "value": "false"}}',
        NOW() - INTERVAL 350 DAY),
    (6, 'CAFE-KIT', 'Cafe Starter Kit', 'Six cups, a tamper and a bag of beans.', '',
        NULL, 1, 49.00, 1, 1, 35, 25, 15, 4, 2.5, 3, '9300000000066', 'CAFE-KIT', 1, 1,
        '{}', NOW() - INTERVAL 300 DAY);

INSERT INTO partcost (id, partId, avgCost, qty, totalCost) VALUES
    (1, 1, 2.45,  149, 365.05),
    (2, 2, 17.20, 40,  688.00),
    (3, 3, 0.115, 720, 82.80),
    (4, 4, 8.80,  3,   26.40),
    (5, 5, 14.50, 6,   87.00);

-- Part 1 and part 3 have two vendors each: the default one is not the one bought from last.
INSERT INTO vendorparts (id, partId, vendorId, vendorPartNumber, uomId, lastCost, lastDate, leadTime, defaultFlag) VALUES
    (1, 1, 1, 'CW-90',    1, 2.40,  NOW() - INTERVAL 30 DAY, 7,  1),
    (2, 1, 2, 'PP-ESP90', 1, 2.55,  NOW() - INTERVAL 5 DAY,  14, 0),
    (3, 2, 3, 'HR-HB1',   3, 16.50, NOW() - INTERVAL 12 DAY, 3,  1),
    (4, 3, 2, 'PP-C8',    1, 0.11,  NOW() - INTERVAL 10 DAY, 14, 1),
    (5, 3, 1, 'CW-C8',    1, 0.13,  NOW() - INTERVAL 40 DAY, 7,  0),
    (6, 4, 1, 'CW-J600',  1, 8.50,  NOW() - INTERVAL 90 DAY, 7,  1),
    (7, 5, 1, 'CW-T58',   1, 14.00, NOW() - INTERVAL 20 DAY, 7,  1);

-- ---------------------------------------------------------------------------------------------
-- Stock (part uom). Keep the three tables in step (see schema.sql).
-- ---------------------------------------------------------------------------------------------

INSERT INTO qtyinventorytotals (id, partId, locationGroupId, qtyOnHand, qtyAllocated, qtyNotAvailable, qtyDropShip, qtyOnOrder) VALUES
    (1, 1, 1, 120, 10, 2, 0, 0),
    (2, 1, 2, 24,  0,  0, 0, 0),
    (3, 1, 3, 5,   0,  0, 0, 0),
    (4, 2, 1, 40,  5,  0, 0, 20),
    (5, 3, 1, 600, 48, 0, 0, 0),
    (6, 3, 2, 120, 12, 0, 0, 0),
    (7, 4, 1, 3,   0,  0, 0, 0),
    (8, 5, 2, 6,   1,  0, 0, 0);

INSERT INTO qtyonhand (id, partId, locationGroupId, qty) VALUES
    (1, 1, 1, 120), (2, 1, 2, 24), (3, 1, 3, 5), (4, 2, 1, 40),
    (5, 3, 1, 600), (6, 3, 2, 120), (7, 4, 1, 3), (8, 5, 2, 6);

INSERT INTO qtyinventory (id, partId, locationGroupId, qtyOnHand, qtyAllocatedPO, qtyAllocatedSO,
                          qtyAllocatedMO, qtyAllocatedTO, qtyNotAvailable, qtyDropShip, qtyOnOrderPO, qtyOnOrderSO) VALUES
    (1, 1, 1, 120, 0, 10, 0, 0,  2, 0, 0,  0),
    (2, 1, 2, 24,  0, 0,  0, 0,  0, 0, 0,  0),
    (3, 1, 3, 5,   0, 0,  0, 0,  0, 0, 0,  0),
    (4, 2, 1, 40,  0, 4,  1, 0,  0, 0, 20, 0),
    (5, 3, 1, 600, 0, 36, 0, 12, 0, 0, 0,  0),
    (6, 3, 2, 120, 0, 12, 0, 0,  0, 0, 0,  0),
    (7, 4, 1, 3,   0, 0,  0, 0,  0, 0, 0,  0),
    (8, 5, 2, 6,   0, 1,  0, 0,  0, 0, 0,  0);

-- ---------------------------------------------------------------------------------------------
-- Product tree, pricing rules, images
-- ---------------------------------------------------------------------------------------------

INSERT INTO producttree (id, name, description, parentId) VALUES
    (1, 'Products', 'All products', NULL),
    (2, 'Cups & Glassware', 'Cups, glasses and jugs', 1),
    (3, 'Coffee', 'Beans and grounds', 1);

-- Product 1 is in two nodes (2 first, so 2 is its category); product 5 and the kit are in none.
INSERT INTO producttotree (id, productId, productTreeId) VALUES
    (1, 1, 2), (2, 3, 2), (3, 2, 3), (4, 4, 2), (5, 1, 3);

INSERT INTO pricingrule (id, name, description, isActive, productInclTypeId, productInclId,
                         paApplies, paTypeId, paPercent, paAmount, paBaseAmountTypeId,
                         customerInclTypeId, customerInclId, qtyApplies, qtyMin, qtyMax,
                         dateApplies, dateBegin, dateEnd, isAutoApply, isTier2) VALUES
    (1, 'Wholesale cups 10% off', 'All cups 10% off for the Wholesale group', 1, 3, 2,
        1, 10, 0.1, 0, 1, 3, 1, 0, NULL, NULL, 0, NULL, NULL, 1, 0),
    (2, 'Beans bulk price', 'Beans at 29.00/kg from 5 kg', 1, 2, 2,
        1, 30, 0, 29.00, 1, 1, NULL, 1, 5, NULL, 1, NOW() - INTERVAL 30 DAY, NOW() + INTERVAL 60 DAY, 1, 0),
    (3, 'Old coffee promo', 'Expired', 0, 3, 3,
        1, 10, 0.05, 0, 1, 1, NULL, 0, NULL, NULL, 1, NOW() - INTERVAL 400 DAY, NOW() - INTERVAL 300 DAY, 1, 0),
    (4, 'Retail dollar off', '1.00 off everything for the Retail group', 1, 1, NULL,
        1, 20, 0, 1.00, 1, 3, 2, 0, NULL, NULL, 0, NULL, NULL, 1, 0);

-- A real 16x16 baseline JPEG, Base64.
INSERT INTO image (id, tableName, recordId, type, imageFull) VALUES
    (1, 'Product', 1, 10, '/9j/4AAQSkZJRgABAQAAAQABAAD/2wBDAAUDBAQEAwUEBAQFBQUGBwwIBwcHBw8LCwkMEQ8SEhEPERETFhwXExQaFRERGCEYGh0dHx8fExciJCIeJBweHx7/2wBDAQUFBQcGBw4ICA4eFBEUHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh4eHh7/wAARCAAQABADASIAAhEBAxEB/8QAHwAAAQUBAQEBAQEAAAAAAAAAAAECAwQFBgcICQoL/8QAtRAAAgEDAwIEAwUFBAQAAAF9AQIDAAQRBRIhMUEGE1FhByJxFDKBkaEII0KxwRVS0fAkM2JyggkKFhcYGRolJicoKSo0NTY3ODk6Q0RFRkdISUpTVFVWV1hZWmNkZWZnaGlqc3R1dnd4eXqDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uHi4+Tl5ufo6erx8vP09fb3+Pn6/8QAHwEAAwEBAQEBAQEBAQAAAAAAAAECAwQFBgcICQoL/8QAtREAAgECBAQDBAcFBAQAAQJ3AAECAxEEBSExBhJBUQdhcRMiMoEIFEKRobHBCSMzUvAVYnLRChYkNOEl8RcYGRomJygpKjU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6goOEhYaHiImKkpOUlZaXmJmaoqOkpaanqKmqsrO0tba3uLm6wsPExcbHyMnK0tPU1dbX2Nna4uPk5ebn6Onq8vP09fb3+Pn6/9oADAMBAAIRAxEAPwBnwu8ADxkNQJ1P7B9j8v8A5d/M3793+0MY2+/Wr3xA8BDwebADU/t32vzP+Xfy9mzb/tHOd36VN8MvFp8Hi/A037b9r8v/AJb+Xs2bv9k5zu/SrvjzxWfFxsSdN+x/ZfM/5beZu3bf9kYxt/WvkqldW3Po8DiJcys9D//Z');

-- ---------------------------------------------------------------------------------------------
-- Custom fields. customfield.tableId: 97022306 Product, 2142022944 Customer, 1012013120 SO.
-- tablereference: the three entity tables and the legacy value tables.
-- ---------------------------------------------------------------------------------------------

INSERT INTO tablereference (id, tableId, tableRefName, className) VALUES
    (1, 97022306,   'Product',         'Product'),
    (2, 2142022944, 'Customer',        'Customer'),
    (3, 1012013120, 'SO',              'SalesOrder'),
    (4, 1001,       'customvarchar',   'CustomVarchar'),
    (5, 1002,       'customtimestamp', 'CustomTimestamp'),
    (6, 1003,       'customdecimal',   'CustomDecimal'),
    (7, 1004,       'custominteger',   'CustomInteger');

INSERT INTO customfieldlist (id, name) VALUES (1, 'Grades'), (2, 'Delivery Windows'), (3, 'Weekdays');
INSERT INTO customfieldlistitem (id, listId, name, sortOrder) VALUES
    (1, 1, 'A', 1), (2, 1, 'B', 2), (3, 1, 'C', 3),
    (4, 2, 'Morning', 1), (5, 2, 'Afternoon', 2),
    (6, 3, 'Mon', 1), (7, 3, 'Tue', 2), (8, 3, 'Wed', 3), (9, 3, 'Thu', 4), (10, 3, 'Fri', 5);

INSERT INTO customfield (id, name, description, customFieldTypeId, tableId, listId, required, activeFlag, sortOrder) VALUES
    (1,  'Colour',            NULL, 1, 97022306,   NULL, 0, 1, 1),
    (2,  'Launch Date',       NULL, 2, 97022306,   NULL, 0, 1, 2),
    (3,  'Shelf Life Days',   NULL, 3, 97022306,   NULL, 0, 1, 3),
    (4,  'Fragile',           NULL, 6, 97022306,   NULL, 0, 1, 4),
    (5,  'Grade',             NULL, 7, 97022306,   1,    0, 1, 5),
    (6,  'Care Instructions', NULL, 9, 97022306,   NULL, 0, 1, 6),
    (7,  'Old Code',          NULL, 1, 97022306,   NULL, 0, 0, 7),
    (8,  'Region',            NULL, 1, 2142022944, NULL, 0, 1, 1),
    (9,  'Account Opened',    NULL, 2, 2142022944, NULL, 0, 1, 2),
    (10, 'Loyalty Member',    NULL, 6, 2142022944, NULL, 0, 1, 3),
    (11, 'Credit Score',      NULL, 3, 2142022944, NULL, 0, 1, 4),
    (12, 'PelleNia Job No',   NULL, 1, 1012013120, NULL, 0, 1, 1),
    (13, 'Delivery Window',   NULL, 7, 1012013120, 2,    0, 1, 2),
    (14, 'Rush',              NULL, 6, 1012013120, NULL, 0, 1, 3),
    (15, 'Preferred Days',    NULL, 7, 2142022944, 3,    0, 1, 5),
    (16, 'Required By',       NULL, 2, 1012013120, NULL, 0, 1, 4),
    (17, 'Deposit',           NULL, 5, 1012013120, NULL, 0, 1, 5);

INSERT INTO customvarchar (id, customFieldId, recordId, info) VALUES
    (1, 1, 1, 'White'), (2, 1, 2, 'Brown'), (3, 1, 3, 'Kraft'), (4, 5, 1, 'A'),
    (5, 6, 1, 'Dishwasher safe. Do not microwave.'),
    (6, 8, 1, 'Sydney Metro'), (7, 8, 2, 'Tasmania'), (8, 12, 1, 'PN-5001'),
    (9, 15, 1, 'Mon,Wed');
INSERT INTO customtimestamp (id, customFieldId, recordId, info) VALUES
    (1, 2, 1, '2024-02-01 00:00:00'), (2, 9, 1, '2023-03-01 00:00:00'),
    (3, 16, 1, NOW() - INTERVAL 3 DAY);
INSERT INTO customdecimal (id, customFieldId, recordId, info) VALUES
    (1, 3, 2, 180), (2, 11, 1, 720), (3, 17, 1, 20.00);
INSERT INTO custominteger (id, customFieldId, recordId, info) VALUES
    (1, 4, 1, 1), (2, 4, 5, 0), (3, 10, 1, 1), (4, 14, 1, 0);

-- ---------------------------------------------------------------------------------------------
-- Sales orders. SO 1 and SO 3 are fulfilled and posted (invoiced).
-- ---------------------------------------------------------------------------------------------

INSERT INTO so (id, num, customerId, statusId, vendorPO, customerPO, customerContact,
                billToName, billToAddress, billToCity, billToZip, billToStateId, billToCountryId,
                shipToName, shipToAddress, shipToCity, shipToZip, shipToStateId, shipToCountryId,
                salesman, salesmanId, locationGroupId, carrierId, taxRateId, taxRate, paymentTermsId,
                shipTermsId, note, email, phone, subTotal, totalTax, totalPrice, customFields,
                dateCreated, dateIssued, dateFirstShip, dateCompleted) VALUES
    (1, '10001', 1, 60, 'PN-5001', 'PO-7788', 'Sam Lee',
        'Acme Cafe Accounts', 'PO Box 100', 'Newtown', '2042', 1, 1,
        'Acme Cafe Pty Ltd', '1 Bean Lane\nRear entrance', 'Newtown', '2042', 1, 1,
        'jsmith', 2, 1, 2, 1, 0.1, 2, 1, 'Leave at the rear door.', 'sam@acmecafe.example', '02 9555 0101',
        75.40, 7.54, 82.94, '{"PelleNia Job No": "PN-5001", "Rush": "false", "Deposit": "20.00"}',
        NOW() - INTERVAL 4 DAY, NOW() - INTERVAL 4 DAY, NOW() - INTERVAL 2 DAY, NOW() - INTERVAL 2 DAY),
    (2, '10002', 2, 20, 'PN-5002', 'HH-2231', 'Priya Patel',
        'Harbour Hardware', '88 Wharf Street', 'Hobart', '7000', 6, 1,
        'Harbour Hardware Store 2', '5 Quay Parade', 'Launceston', '7250', 6, 1,
        'jsmith', 2, 2, 2, 1, 0.1, 2, 2, NULL, 'priya@harbourhw.example', '03 6200 0202',
        125.95, 3.00, 128.95, '{"PelleNia Job No": "PN-5002", "Delivery Window": "Morning"}',
        NOW() - INTERVAL 1 DAY, NOW() - INTERVAL 1 DAY, NULL, NULL),
    (3, '10003', 4, 60, NULL, 'SS-0099', 'Maria Garcia',
        'Sunset Supply Inc.', '400 Ocean Avenue', 'Santa Monica', '90401', 9, 2,
        'Sunset Supply Warehouse', '1200 Harbor Blvd', 'Long Beach', '90802', 9, 2,
        'bwong', 3, 1, 2, 2, 0, 2, 1, 'Export order.', 'maria@sunsetsupply.example', '+1 310 555 0404',
        145.00, 0, 145.00, '{}',
        NOW() - INTERVAL 65 DAY, NOW() - INTERVAL 65 DAY, NOW() - INTERVAL 60 DAY, NOW() - INTERVAL 60 DAY),
    (4, '10004', 3, 10, NULL, NULL, 'Dan Murphy',
        'Outback Outfitters', '23 Red Dirt Road', 'Alice Springs', '0870', 8, 1,
        'Outback Outfitters', '23 Red Dirt Road', 'Alice Springs', '0870', 8, 1,
        'bwong', 3, 1, 1, 1, 0.1, 1, 3, 'Quote only.', 'dan@outback.example', '08 8950 0303',
        29.70, 2.97, 32.67, '{}',
        NOW() - INTERVAL 3 DAY, NULL, NULL, NULL);

INSERT INTO soitem (id, soId, soLineItem, typeId, statusId, productId, productNum, description,
                    qtyOrdered, qtyFulfilled, qtyPicked, uomId, unitPrice, totalPrice, taxableFlag,
                    taxId, taxRate, note, dateScheduledFulfillment, dateLastFulfillment) VALUES
    (1, 1, 1, 10, 60, 1,    'CUP90',    'Espresso Cup 90ml',         12, 12, 12, 1, 4.95,  59.40, 1, 1, 0.1, NULL,
        NOW() - INTERVAL 2 DAY, NOW() - INTERVAL 2 DAY),
    (2, 1, 2, 10, 60, 3,    'CUP8-BOX', 'Paper Cup 8oz (box of 12)', 2,  2,  2,  2, 3.00,  6.00,  1, 1, 0.1, NULL,
        NOW() - INTERVAL 2 DAY, NOW() - INTERVAL 2 DAY),
    (3, 1, 3, 60, 60, NULL, 'Shipping', 'Freight',                   1,  1,  1,  1, 10.00, 10.00, 1, 1, 0.1, NULL,
        NOW() - INTERVAL 2 DAY, NOW() - INTERVAL 2 DAY),
    (4, 1, 4, 90, 60, NULL, NULL,       'Thank you for your order',  0,  0,  0,  NULL, 0, 0,  0, NULL, NULL, NULL,
        NULL, NULL),
    (5, 2, 1, 10, 10, 5,    'TAMP58',   'Tamper 58mm',               1,  0,  0,  1, 29.95, 29.95, 1, 1, 0.1, 'Gift wrap',
        NOW() + INTERVAL 3 DAY, NULL),
    (6, 2, 2, 10, 10, 2,    'BEANS1KG', 'House Blend Coffee Beans',  3,  0,  0,  3, 32.00, 96.00, 0, 2, 0,   NULL,
        NOW() + INTERVAL 3 DAY, NULL),
    (7, 3, 1, 10, 60, 2,    'BEANS1KG', 'House Blend Coffee Beans',  5,  5,  5,  3, 29.00, 145.00, 0, 2, 0,  NULL,
        NOW() - INTERVAL 60 DAY, NOW() - INTERVAL 60 DAY),
    (8, 4, 1, 10, 10, 1,    'CUP90',    'Espresso Cup 90ml',         6,  0,  0,  1, 4.95,  29.70, 1, 1, 0.1, NULL,
        NOW() + INTERVAL 10 DAY, NULL);

INSERT INTO postso (id, soId, extRefNumber, dateCreated, postDate) VALUES
    (1, 1, 'INV-10001', NOW() - INTERVAL 2 DAY, NOW() - INTERVAL 2 DAY),
    (2, 3, NULL,        NOW() - INTERVAL 60 DAY, NOW() - INTERVAL 60 DAY);

INSERT INTO postsoitem (id, postSoId, soItemId, qty, totalPrice) VALUES
    (1, 1, 1, 12, 59.40),
    (2, 1, 2, 2,  6.00),
    (3, 1, 3, 1,  10.00),
    (4, 1, 4, 0,  0),
    (5, 2, 7, 5,  145.00);
