-- The one Settings_Global row for this machine. RightFaxServerIP points at the stand-in SQL Server
-- on this machine; OffineExcelPath and ReportFilesPath are absolute folders, as Mono maps the code's
-- backslashes only in absolute paths, and ReportFilesPath holds the report definitions (start.sh
-- copies them there).
INSERT INTO [dbo].[Settings_Global] ([TimerInterval], [DefaultCompanyID], [RightFaxDBNAme], [RightFaxServerIP], [FromEmail], [EmailUsername],
    [EmailPassword], [EmailServer], [DefaultRouteType], [InboundGroupcode], [AccountsDeptEmail], [BulkFaxRecipients], [BulkFaxFromEmail],
    [SendInvitationsToAdministrator], [EnableNumberBankSelection], [EnableUsername], [EnableBilling], [SendEmails], [EnableNumberBank],
    [EnableProvisionImmediately], [Corporate], [InvitationExpiryDays], [LimitGroupCodes], [BaseURL], [API_URL], [PolicyURL],
    [ReportFileSizeLimit], [ReleaseNotesPath], [ManualsPath], [OffineExcelPath], [ReportFilesPath], [ApplicationDBName], [ADusername],
    [ADDomainString], [ADPass], [UseLotusEmailServer], [LotusNotesDatabase], [LotusSyntax])
VALUES (15, 1, 'RightFax', '127.0.0.1,14330', 'reports@localhost', '', '', 'localhost', '', '', '', '', '', 0, 0, 0, 1, 1, 0, 0, 0, 7, 0,
    'http://localhost/', 'http://localhost/api', 'http://localhost/policy', 5, 'ReleaseNotes', 'Manuals', '/tmp/cube-excel', '/tmp/cube-reports/', 'CUBE', '', '', '', 0, '', '')
GO
