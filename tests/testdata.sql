-- Test data: stores 9001-9018 and their transfers of 01/12/2026, series TT. Loaded again over itself.
DELETE FROM transferoutline WHERE fromstore BETWEEN 9000 AND 9099;
DELETE FROM transferout WHERE fromstore BETWEEN 9000 AND 9099;
DELETE FROM storeoption WHERE storecode BETWEEN 9000 AND 9099;
DELETE FROM store WHERE storecode BETWEEN 9000 AND 9099;

INSERT INTO store (storecode, storename, storebrandname, address1, address2, address3, landline, cityname, pincode, precision, gstin, statename, gststatecode) VALUES
    (9001, 'Test Sender', 'Null', '1 Hill Road', 'Floor 2', '', '020-111', 'Pune', '411001', 2, 'GSTSEND', 'Maharashtra', '27'),
    (9002, 'Second Sender', '', '', '', '', '', NULL, NULL, 2, '', '', ''),
    (9003, 'Third Sender', 'Own Brand', '', '', '', '', NULL, NULL, 2, '', '', ''),
    (9011, 'Dest Full', '', 'A1 ', 'A2 ', 'A3', '', 'Pune', '411002', 2, 'GSTDEST', 'Maharashtra', '27'),
    (9012, 'Dest 12', '', '', '', '', '', 'Pune', '', 2, '', 'Maharashtra', ''),
    (9013, 'Dest 13', '', '', '', '', '', 'Pune', '0', 2, '', 'Maharashtra', '0'),
    (9014, 'Dest 14', '', '', '', '', '', 'Pune', NULL, 2, '', '', ''),
    (9015, 'Dest 15', '', '', '', '', '', '', '411003', 2, '', '', ''),
    (9016, 'Dest 16', '', '', '', '', '', NULL, '411004', 2, '', '', ''),
    (9017, 'Dest 17', '', '', '', '', '', NULL, NULL, 2, '', '', ''),
    (9018, 'Dest 18', '', '', '', '', '', '', '0', 2, '', '', '');
INSERT INTO storeoption VALUES (9001, 'TOutFooterMsg', 'Test footer'), (9001, 'BillHeaderMessage1', 'Test header message');

INSERT INTO transferout VALUES
    (9001, 9011, '2026-12-01', 'TT', 1, 0, 5.5, 'Test remarks'),
    (9001, 9011, '2026-12-01', 'TT', 2, 1, 1, '');
INSERT INTO transferout (fromstore, tostore, todate, toseries, tonumber)
    SELECT 9001, storecode, date '2026-12-01', 'TT', 1 FROM store WHERE storecode BETWEEN 9012 AND 9018
    UNION ALL SELECT storecode, 9011, date '2026-12-01', 'TT', 1 FROM store WHERE storecode IN (9002, 9003);
INSERT INTO transferoutline VALUES
    (9001, 9011, '2026-12-01', 'TT', 1, 'ALT1', 'B1', 'Tea', '0902', -2.5, 50.00),
    (9001, 9011, '2026-12-01', 'TT', 1, 'ALT2', 'B2', 'Sugar', '1701', 3, 10.50);
INSERT INTO transferoutline (fromstore, tostore, todate, toseries, tonumber, quantity, rate)
    SELECT fromstore, tostore, todate, toseries, tonumber, -1, 1 FROM transferout
    WHERE fromstore BETWEEN 9000 AND 9099 AND NOT (fromstore = 9001 AND tostore = 9011 AND tonumber = 1);
