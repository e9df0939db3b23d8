-- The program's database, data3.mta: the tenants (Detail) and their receipts (History). The build
-- makes the file beside the program from this text when there is none, so a rebuild keeps the data.
-- History's columns keep this order: the program inserts into it without naming them.
CREATE TABLE Detail (DTenantNo INTEGER PRIMARY KEY AUTOINCREMENT, DName TEXT, DTelephone1 TEXT, DTelephone2 TEXT, DStartDate DATETIME, DSex TEXT, DLeftDate DATETIME, DRental DOUBLE, DBase TEXT, DDay DOUBLE, DOthers TEXT, DDiscontinue BOOLEAN);
CREATE TABLE History (HReceivedNo TEXT, DTenantNo INTEGER, HPaymentDate DATETIME, HFromDate DATETIME, HToDate DATETIME, HReceive DOUBLE, HPay DOUBLE, HPurpose INTEGER, HNotes TEXT);
