INSERT INTO medicine_category (code, name) VALUES
    ('TAB', 'Tablets'), ('CAP', 'Capsules'), ('SYR', 'Syrups'), ('INJ', 'Injections'), ('OIN', 'Ointments');

INSERT INTO medicine (code, name, category_code) VALUES
    ('M001', 'Amlodipine 5mg Tablet', 'TAB'),
    ('M002', 'Amoxicillin 250mg Capsule', 'CAP'),
    ('M003', 'Amoxicillin 125mg/5ml Syrup', 'SYR'),
    ('M004', 'Atorvastatin 10mg Tablet', 'TAB'),
    ('M005', 'Ceftriaxone 1g Injection', 'INJ'),
    ('M006', 'Cetirizine 10mg Tablet', 'TAB'),
    ('M007', 'Diclofenac 75mg Injection', 'INJ'),
    ('M008', 'Ibuprofen 400mg Tablet', 'TAB'),
    ('M009', 'Insulin Regular 100IU/ml Injection', 'INJ'),
    ('M010', 'Metformin 500mg Tablet', 'TAB'),
    ('M011', 'Omeprazole 20mg Capsule', 'CAP'),
    ('M012', 'Ondansetron 4mg Injection', 'INJ'),
    ('M013', 'Paracetamol 500mg Tablet', 'TAB'),
    ('M014', 'Paracetamol 120mg/5ml Syrup', 'SYR'),
    ('M015', 'Salbutamol 2mg/5ml Syrup', 'SYR'),
    ('M016', 'Whitfield''s Ointment', 'OIN');

INSERT INTO route (code, name) VALUES
    ('PO', 'Oral'), ('IV', 'Intravenous'), ('IM', 'Intramuscular'), ('SC', 'Subcutaneous'), ('TOP', 'Topical');

INSERT INTO uom (code, name) VALUES
    ('TAB', 'Tablet'), ('CAP', 'Capsule'), ('ML', 'ml'), ('MG', 'mg'), ('VIAL', 'Vial');

INSERT INTO medicine_default (medicine_code, dosage, route_code, uom_code, strength, user_code) VALUES
    ('M013', 1, 'PO', 'TAB', '500mg', 'ADMIN'),
    ('M005', 1, 'IV', 'VIAL', '1g', 'ADMIN');
