-- Works (contracts): the sub types of the work types. frmContracts takes a sub type's code as its Word
-- template (TemplateNames: code N opens Templates\N.doc), so the codes are fixed: 1-4 powers of attorney
-- (type 4), 5-7 warnings (5), 8-11 bonds (6), 12-16 lists (7), 17-21 requests (8).

SET NAMES utf8mb4;

INSERT IGNORE INTO ContractTypeSub (ContractTypeSubCode, ContractType, ContractTypeSubName) VALUES
    (1, 4, 'توكيل عام داخلي'), (2, 4, 'توكيل خاص داخلي'), (3, 4, 'توكيل خاص عزل'), (4, 4, 'توكيل خاص تنفيذ'),
    (5, 5, 'إنذار عدلي بإخلاء مأجور'), (6, 5, 'إنذار عدلي لإعزال'), (7, 5, 'إنذار عدلي'),
    (8, 6, 'سند دين'), (9, 6, 'سند كفالة عدلي'), (10, 6, 'سند كفالة باتة'), (11, 6, 'سند كفالة'),
    (12, 7, 'غياب استئناف حكم'), (13, 7, 'غياب استئناف تنفيذي'), (14, 7, 'غياب استدعاء'),
    (15, 7, 'غياب صلح حقوقي'), (16, 7, 'غياب شكوى جزائية'),
    (17, 8, 'طلب إعادة أشياء'), (18, 8, 'طلب تجديد دعوى'), (19, 8, 'طلب إخلاء سبيل'), (20, 8, 'طلب تصوير'),
    (21, 8, 'طلب استبدال حبس بغرامة');
