-- The case screen's data: what the screen relies on and no other file gives.

-- A new case starts with status 5 (DAL.CaseService.SaveCase): the status it names.
INSERT IGNORE INTO CaseStatus (CaseStatusCode, CaseStatusName, CaseClosed, CaseWinLose, CreatedBy, LastUpdatedBy, LastUpdatedDate)
VALUES (5, 'جديدة', 0, 0, 1, 1, NOW());
