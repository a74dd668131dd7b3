-- Test data: stores 9001 and 9011 and their transfer of 01/12/2026, series TT. Loaded again over itself.
DELETE FROM transferoutline WHERE fromstore BETWEEN 9000 AND 9099;
DELETE FROM transferout WHERE fromstore BETWEEN 9000 AND 9099;
DELETE FROM storeoption WHERE storecode BETWEEN 9000 AND 9099;
DELETE FROM store WHERE storecode BETWEEN 9000 AND 9099;

INSERT INTO store (storecode, storename, storebrandname, address1, address2, address3, landline, cityname, pincode, precision, gstin, statename, gststatecode) VALUES
    (9001, 'Test Sender', 'Null', '1 Hill Road', 'Floor 2', '', '020-111', 'Pune', '411001', 2, 'GSTSEND', 'Maharashtra', '27'),
    (9011, 'Dest Full', '', 'A1 ', 'A2 ', 'A3', '', 'Pune', '411002', 2, 'GSTDEST', 'Maharashtra', '27');
INSERT INTO storeoption VALUES (9001, 'TOutFooterMsg', 'Test footer'), (9001, 'BillHeaderMessage1', 'Test header message');

INSERT INTO transferout VALUES
    (9001, 9011, '2026-12-01', 'TT', 1, 0, 5, 'Test remarks');
INSERT INTO transferoutline VALUES
    (9001, 9011, '2026-12-01', 'TT', 1, 'ALT1', 'B1', 'Tea', '0902', -2, 50.00),
    (9001, 9011, '2026-12-01', 'TT', 1, 'ALT2', 'B2', 'Sugar', '1701', 3, 10.50);
