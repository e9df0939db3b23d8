-- The help database, E/help2.mta: the terms the screens use (Expression) and the questions that
-- How to use answers (FAQ). The build makes the file beside the program from this text.
CREATE TABLE Expression (Title TEXT, Content TEXT);
CREATE TABLE FAQ (Q TEXT, A TEXT);
INSERT INTO Expression VALUES
('Rental', 'The rent a tenant pays for one unit of the payment frequency, for example 250.00 a week. It is entered on the tenant''s details and proposed on a new rent receipt.'),
('Payment frequency', 'How often the rent is paid: a number of weeks, months or days. A rent receipt proposes one such period and the rental times that number.'),
('Bond', 'Money a tenant leaves as security. Bond received less bond returned is the bond held, shown on the tenant''s details; a bond receipt proposes one period''s rent less the bond held.'),
('Bond kept', 'The bond received from a tenant less the bond returned, as totalled on the History tab of the Tenants screen.'),
('Period from', 'The first day that a rent receipt pays for. A new rent receipt starts the day after the last paid-to date, or on the tenant''s start date.'),
('Period to', 'The last day that a rent receipt pays for. Changing it prices the rent by the day.'),
('Last payment to', 'The last day that the tenant''s rent has been paid to, from the latest rent receipt.'),
('Next payment', 'The next rent period of a current tenant, from the day after the last payment to the end of one period.'),
('Receipt number', 'Each receipt gets the payment date as ddMMyyyy followed by 01, 02 and so on for the receipts of that day.'),
('Purpose', 'What a receipt is for: rent, bond or others received, or rent, bond or others paid back to a tenant.'),
('Receive from / Pay to', 'Who pays and who receives the amount: the tenant or the landlord.'),
('Amount in words', 'The amount written out in words, as it is printed on the receipt.'),
('Current tenant', 'A tenant who still rents. Only current tenants can get a new receipt.'),
('Discontinued tenant', 'A tenant who no longer rents. Tick Discontinued on the tenant''s details; the tenant moves to the Discontinued tenants list and the receipts stay in the history.'),
('Leave date', 'The day a tenant left. It may stay empty.'),
('Landlord', 'The owner who receives the rent. The landlord''s name shows on the receipt in Receive from or Pay to.'),
('Report', 'The totals of rental, bond and others paid between two dates, from the Report button on the Tenants screen.');
INSERT INTO FAQ VALUES
('1. How can I add a new tenant detail ?', 'Open Tenants on the toolbar and press Add tenant. Enter at least the tenant name and the rental, choose the payment frequency and the start date, and press Save.'),
('2. How can I delete a tenant from my Database record?', 'Open Tenants, choose the tenant in the list of current or discontinued tenants and press Delete tenant, then answer Yes. The tenant''s receipts stay in the history.'),
('3. How can I modify a tenant detail ?', 'Open Tenants and double-click the tenant, or choose the tenant and press Edit tenant. Change the details and press Save.'),
('4. How can I do, if a currently tenant is no longer to rent the property ?', 'Edit the tenant, tick Discontinued, enter the leave date and press Save. The tenant then shows in the list of discontinued tenants.'),
('5. How can I print a receipt ?', 'Answer Yes when a saved receipt asks to be printed, or open Tenants, History, choose the tenant and the receipt and press Print receipt. Check the preview and press Start Print, then choose the printer. The receipt fits A4 paper.'),
('6. How can I delete a tenant''s Payment History record, if I want to ?', 'Open Tenants, History, choose the tenant and the receipt, press Delete receipt and answer Yes.'),
('7. How do I backup and restore my data, if I were going to reinstall application ?', 'Open Maintain, choose backup and press Start Backup to save a copy of your data; after reinstalling, choose restore and open that copy. The trial version does not offer backup and restore.');
