-- Masters and documents of the hospital system that the GRN page reads, so that it can be tried on
-- a new machine. Loading it again changes nothing.

INSERT IGNORE INTO SUPPLIER VALUES
 (1, 'Medline Pharma Distributors', 'N', '32AABCM1234F1Z5', 'Payment within 30 days. Goods once received are not taken back.'),
 (2, 'Kerala Drug House', 'N', '32AACCK5678G1Z2', ''),
 (3, 'Bangalore Surgicals', 'Y', '29AADCB4321H1Z9', 'Delivery within 7 days of the order.');

INSERT IGNORE INTO MANUFACTURER VALUES
 (1, 'Cipla Ltd'), (2, 'Sun Pharmaceutical Industries'), (3, 'Johnson and Johnson');

INSERT IGNORE INTO TAXTYPE VALUES
 (1, 'GST 12%', 'G12', 12, 12, 50, 50, 12, 'Y'),
 (2, 'GST 5%', 'G5', 5, 5, 50, 50, 5, 'Y'),
 (3, 'GST 18%', 'G18', 18, 18, 50, 50, 18, 'Y'),
 (4, 'Exempt', 'EX', 0, 0, 50, 50, 0, 'N');

INSERT IGNORE INTO ITEM VALUES
 (101, 'Paracetamol 500mg Tablet', 'PCM500', '30049099', 'Strip', 8.5000, 12.0000, 'Y', 'N', 0, 0, 'N', 'N', 10, 10, 0, 1, 1),
 (102, 'Amoxicillin 250mg Capsule', 'AMX250', '30041010', 'Strip', 45.0000, 60.0000, 'Y', 'N', 0, 0, 'N', 'N', 10, 5, 0, 1, 1),
 (103, 'Cough Syrup 100ml', 'CSY100', '30049011', 'Bottle', 55.0000, 75.0000, 'Y', 'N', 0, 0, 'N', 'N', 1, 12, 1, 1, 2),
 (104, 'Surgical Gloves Medium', 'GLVM', '40151100', 'Pair', 12.0000, 18.0000, 'N', 'N', 0, 0, 'N', 'N', 1, 50, 0, 3, 3),
 (105, 'Oral Rehydration Salts', 'ORS21', '30049099', 'Sachet', 15.0000, 21.0000, 'Y', 'N', 0, 0, 'N', 'N', 1, 25, 0, 2, 2);

INSERT IGNORE INTO CHARGE VALUES
 (1, 'Freight', 'FRT', 'T', 'Transport', 'N'),
 (2, 'Insurance', 'INS', 'O', 'Other', 'Y'),
 (3, 'Loading Charges', 'LDG', 'H', 'Handling', 'N');

INSERT IGNORE INTO HOSPITAL VALUES ('H1', 'City Hospital'), ('H2', 'Riverside Hospital');

INSERT IGNORE INTO OUTLET VALUES (1, 'Main Pharmacy', 'P', 'H1'), (2, 'Ward Pharmacy', 'P', 'H1'), (3, 'Riverside Pharmacy', 'P', 'H2');

INSERT IGNORE INTO STORE VALUES (1, 'Central Store', 'H1'), (2, 'Surgical Store', 'H1'), (3, 'Riverside Store', 'H2');

INSERT IGNORE INTO PURCHASEORDER VALUES
 (1, 5001, '2026-11-20', 1, 'P', 'Y', 'manager', 'N', 'Y'),
 (2, 5002, '2026-11-28', 1, 'P', 'Y', 'manager', 'N', 'Y'),
 (3, 5003, '2026-12-01', 1, 'W', 'Y', 'manager', 'N', 'Y'),
 (4, 5004, '2026-12-02', 1, 'P', 'Y', 'manager', 'Y', 'Y'),
 (5, 5005, '2026-12-03', 3, 'P', 'Y', 'manager', 'Y', 'Y');

INSERT IGNORE INTO PURCHASEORDERITEM VALUES
 (1, 1, 101, 'P', 500, 500, 8.5000),
 (2, 1, 102, 'P', 100, 100, 45.0000),
 (3, 2, 105, 'P', 200, 200, 15.0000),
 (4, 3, 104, 'W', 300, 300, 12.0000),
 (5, 4, 103, 'P', 48, 48, 55.0000),
 (6, 5, 104, 'P', 500, 500, 11.5000);

INSERT IGNORE INTO TEMPGRN VALUES
 (1, 701, '2026-12-05', 1, 'N', 'Y', 'P'),
 (2, 702, '2026-12-06', 1, 'Y', 'Y', 'P'),
 (3, 703, '2026-12-07', 2, 'N', 'Y', 'P');

INSERT IGNORE INTO TEMPGRNITEM VALUES
 (1, 1, 103, 'CS2612', '2028-06-30', 24, 2, 55.0000, 75.0000),
 (2, 1, 105, 'OR1201', '2027-12-31', 50, 0, 15.0000, 21.0000),
 (3, 2, 101, 'PC9901', '2028-01-31', 100, 0, 8.5000, 12.0000),
 (4, 3, 102, 'AM5512', '2027-09-30', 40, 0, 45.0000, 60.0000);
