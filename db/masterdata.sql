-- Master data: two hospitals, H1 with one counter, H2 with two (H2 needs an open cash shift).
INSERT INTO hospital_setup VALUES (2, 'Y');
INSERT INTO hospital VALUES ('H1', 'City Hospital', 'N'), ('H2', 'Lakeside Hospital', 'Y');
INSERT INTO counter VALUES ('CN1', 'Main Counter', 'H1'), ('CN2', 'OP Counter', 'H2'), ('CN3', 'IP Counter', 'H2');
INSERT INTO bank VALUES ('BK1', 'State Bank', 'H1'), ('BK2', 'Federal Bank', 'H1'), ('BK3', 'Canara Bank', 'H2');
INSERT INTO swipe_machine VALUES ('SW1', 'Counter Swipe 1', 'BK1'), ('SW2', 'Counter Swipe 2', 'BK3'), ('SW3', 'Unmapped Swipe', NULL);
INSERT INTO bank_payment VALUES ('BP1', 'Cheque/DD', 'Y'), ('BP2', 'NEFT', 'N'), ('BP3', 'RTGS', 'N');
INSERT INTO discount_category VALUES ('DC1', 'Staff'), ('DC2', 'Senior Citizen');
INSERT INTO discount_authority VALUES ('DA1', 'Medical Director'), ('DA2', 'Finance Manager');
INSERT INTO customer VALUES ('C001', 'United Insurance'), ('C002', 'National Assurance'), ('C003', 'Star Health');
INSERT INTO patient VALUES ('000001', 'Asha Menon', 'N', ''), ('000002', 'Ravi Kumar', 'Y', 'Outstanding dues'),
    ('000003', 'Meera Nair', 'N', '');
INSERT INTO patient_credit VALUES ('000001', 'C001', CURRENT_DATE - 10, CURRENT_DATE + 20, 5000, 1200);
INSERT INTO app_user VALUES ('ADMIN', 'Administrator'), ('CASHIER', 'Cashier');
INSERT INTO financial_year
    SELECT y || '-' || (y + 1), make_date(y, 4, 1), make_date(y + 1, 3, 31) FROM generate_series(2015, 2040) y;
INSERT INTO user_shift VALUES ('ADMIN', 'H2', now() - interval '1 day', NULL);
