-- Departments, employees (some may request as HR, some as HOD) and uniform items to start with.

INSERT INTO LL_DEPARTMENT (DPC_CODE, DPC_NAME) VALUES
    ('D01', 'Human Resources'),
    ('D02', 'Housekeeping'),
    ('D03', 'Front Office'),
    ('D04', 'Food and Beverage'),
    ('D05', 'Laundry');

INSERT INTO LL_EMPLOYEE (EMC_CODE, EMC_NAME, EMC_DEPT_CODE, EMB_HR, EMB_HOD) VALUES
    ('E001', 'Anita Menon',    'D01', true,  false),
    ('E002', 'Rahul Nair',     'D01', true,  true),
    ('E003', 'Maria Fernandes','D02', false, true),
    ('E004', 'Joseph Thomas',  'D02', false, false),
    ('E005', 'Priya Das',      'D02', false, false),
    ('E006', 'Samuel George',  'D03', false, true),
    ('E007', 'Fatima Khan',    'D03', false, false),
    ('E008', 'Arjun Pillai',   'D04', false, true),
    ('E009', 'Meera Iyer',     'D04', false, false),
    ('E010', 'Vinod Kumar',    'D05', false, true),
    ('E011', 'Lakshmi Rao',    'D05', false, false);

INSERT INTO LL_UNIFORM_ITEM (UIC_CODE, UIC_NAME) VALUES
    ('U01', 'Shirt'),
    ('U02', 'Trouser'),
    ('U03', 'Apron'),
    ('U04', 'Chef Coat'),
    ('U05', 'Cap'),
    ('U06', 'Blazer');
