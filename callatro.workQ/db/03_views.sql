-- workQ database: the views that the Select<View>ByID and Select<View>ByIDList procedures read.
-- Their columns are those of 006's *ViewSTDS tables (process monitor and priority-count views:
-- what their readers show). The first column of each view is the one the procedures select by.

CREATE VIEW "UserFullName" AS
    SELECT "User_ID", concat_ws(' ', "FirstName", "LastName") AS "FullName" FROM "User_Master";

CREATE VIEW "GetAddresss_View" AS
    SELECT a."Address_ID", COALESCE(a."Contact_ID", 0) AS "Contact_ID", COALESCE(a."OwnerUser_ID", 0) AS "OwnerUser_ID",
           COALESCE(a."Business_ID", 0) AS "Business_ID", COALESCE(a."AddType_ID", 0) AS "AddType_ID", COALESCE(t."AddTypeCode", '') AS "AddTypeCode",
           a."StreetNumber" AS "Number", a."NumberSuffix", a."StreetName", a."StreetType", a."StreetDirection",
           a."MajorMunicipality" AS "City", a."GoverningDistrict" AS "State", a."PostalArea" AS "PostCode",
           c."CommonName" AS "Country", a."Phone", a."Mobile", a."Email", a."Fax", a."Skype", a."Facebook",
           COALESCE(a."IsPrimaryAddress", false) AS "IsPrimaryAddress", COALESCE(a."IsPrimaryMobile", false) AS "IsPrimaryMobile",
           COALESCE(a."IsPrimaryEmail", false) AS "IsPrimaryEmail", COALESCE(a."IsPrimaryPhone", false) AS "IsPrimaryPhone",
           COALESCE(a."IsPrimaryFax", false) AS "IsPrimaryFax", COALESCE(a."IsPrimarySkype", false) AS "IsPrimarySkype", a."Date_MovedIn"
    FROM "Address" a
    LEFT JOIN "Address_Type" t ON t."AddType_ID" = a."AddType_ID"
    LEFT JOIN "Country" c ON c."Country_ID" = a."Country_ID";

CREATE VIEW "GetAttachments_View" AS
    SELECT a."ATM_ID", COALESCE(a."Filename", '') AS "Filename", a."Description", a."Extension", COALESCE(a."IsLocked", false) AS "IsLocked", a."LockDate",
           lu."FullName" AS "LockUser", ou."FullName" AS "OwnerUser", a."Contact_ID", a."Client_ID", a."Business_ID",
           a."TaskMast_ID", COALESCE(a."CreateDate", '1900-01-01') AS "CreateDate", a."GM_ID", g."GroupDesc"
    FROM "Attachment_Master" a
    LEFT JOIN "UserFullName" lu ON lu."User_ID" = a."LockUser_ID"
    LEFT JOIN "UserFullName" ou ON ou."User_ID" = a."OwnerUser_ID"
    LEFT JOIN "Group_Master" g ON g."GM_ID" = a."GM_ID";

CREATE VIEW "GetBusinesss_View" AS
    SELECT b."Business_ID", b."CustomFields", COALESCE(b."BusinessCode", '') AS "BusinessCode",
           COALESCE(b."BusinessName", '') AS "BusinessName", b."TradingName", b."BusinessNumber",
           COALESCE(c."CategoryCode", '') AS "CategoryCode", COALESCE(c."CategoryDescription", '') AS "CategoryDescription",
           COALESCE(g."GroupDesc", '') AS "GroupDesc",
           (SELECT count(*)::integer FROM "Note_Master" n WHERE n."Business_ID" = b."Business_ID") AS "CountNM_ID",
           (SELECT count(*)::integer FROM "Attachment_Master" m WHERE m."Business_ID" = b."Business_ID") AS "CountATM_ID"
    FROM "Business_Master" b
    LEFT JOIN "Business_Category" c ON c."BusinessCat_ID" = b."BusinessCat_ID"
    LEFT JOIN "Group_Master" g ON g."GM_ID" = b."GM_ID";

CREATE VIEW "GetClients_View" AS
    SELECT l."Client_ID", l."CustomFields", COALESCE(l."ClientCode", '') AS "ClientCode", l."ClientDesc",
           COALESCE(c."CategoryCode", '') AS "CategoryCode", COALESCE(c."CategoryDesc", '') AS "CategoryDesc",
           COALESCE(g."GroupDesc", '') AS "GroupDesc",
           (SELECT count(*)::integer FROM "Note_Master" n WHERE n."Client_ID" = l."Client_ID") AS "CountNM_ID",
           (SELECT count(*)::integer FROM "Attachment_Master" m WHERE m."Client_ID" = l."Client_ID") AS "CountATM_ID"
    FROM "Client_Master" l
    LEFT JOIN "Client_Category" c ON c."CCat_ID" = l."CCat_ID"
    LEFT JOIN "Group_Master" g ON g."GM_ID" = l."GM_ID";

CREATE VIEW "GetContacts_View" AS
    SELECT c."Contact_ID", c."Contact_ID"::text AS "Code", COALESCE(c."Business_ID", 0) AS "Business_ID",
           COALESCE(c."OwnerUser_ID", 0) AS "OwnerUser_ID", COALESCE(c."Client_ID", 0) AS "Client_ID", c."CustomFields",
           (SELECT count(*)::integer FROM "Note_Master" n WHERE n."Contact_ID" = c."Contact_ID") AS "CountNM_ID",
           (SELECT count(*)::integer FROM "Attachment_Master" m WHERE m."Contact_ID" = c."Contact_ID") AS "CountATM_ID",
           r."RoleDesc" AS "Category", ou."FullName" AS "Owner", COALESCE(t."TitleDesc", '') AS "Title",
           concat_ws(' ', c."FirstName", c."LastName") AS "Contact Name", mu."FullName" AS "Contact Manager",
           a."Phone", a."Mobile", a."Email", concat_ws(' ', a."StreetNumber", a."StreetName", a."StreetType") AS "Address Line 1",
           COALESCE(p."MethodDesc", '') AS "Preferred Method", COALESCE(c."IsMainContact", false) AS "Primary",
           COALESCE(s."SourceDesc", '') AS "Source", COALESCE(g."GroupDesc", '') AS "GroupDesc",
           (SELECT tm."TaskSubject" FROM "Task_Master" tm WHERE tm."Contact_ID" = c."Contact_ID" ORDER BY tm."TaskMast_ID" DESC LIMIT 1) AS "LastTaskCategory",
           NULL::text AS "InvestmentValue"
    FROM "Contact_Master" c
    LEFT JOIN "Role_Master" r ON r."Role_ID" = c."Role_ID"
    LEFT JOIN "UserFullName" ou ON ou."User_ID" = c."OwnerUser_ID"
    LEFT JOIN "UserFullName" mu ON mu."User_ID" = c."ManagerUser_ID"
    LEFT JOIN "Title" t ON t."Title_ID" = c."Title_ID"
    LEFT JOIN "Contact_Methods" p ON p."PrefContact_ID" = c."PrefContact_ID"
    LEFT JOIN "Source" s ON s."Source_ID" = c."Source_ID"
    LEFT JOIN "Group_Master" g ON g."GM_ID" = c."GM_ID"
    LEFT JOIN LATERAL (SELECT * FROM "Address" x WHERE x."Contact_ID" = c."Contact_ID"
                       ORDER BY x."IsPrimaryAddress" DESC, x."Address_ID" LIMIT 1) a ON true;

CREATE VIEW "GetDocuments_View" AS
    SELECT d."Document_ID", COALESCE(d."Filename", '') AS "Filename", d."Description", d."GM_ID",
           COALESCE(d."IsLocked", false) AS "IsLocked", d."LockDate", lu."FullName" AS "LockUser", ou."FullName" AS "OwnerUser",
           COALESCE(d."CreateDate", '1900-01-01') AS "CreateDate", d."DateLastModified", COALESCE(g."GroupDesc", '') AS "GroupDesc"
    FROM "Document" d
    LEFT JOIN "UserFullName" lu ON lu."User_ID" = d."LockUser_ID"
    LEFT JOIN "UserFullName" ou ON ou."User_ID" = d."User_ID"
    LEFT JOIN "Group_Master" g ON g."GM_ID" = d."GM_ID";

CREATE VIEW "DocumentSearch_View" AS
    SELECT d."Document_ID", d."Filename" AS "Title", ou."FullName" AS "Author", d."Description" AS "Type", d."URI", d."CreateDate"
    FROM "Document" d
    LEFT JOIN "UserFullName" ou ON ou."User_ID" = d."User_ID";

CREATE VIEW "GetGroups_View" AS
    SELECT "GM_ID", COALESCE("GroupDesc", '') AS "GroupDesc" FROM "Group_Master";

CREATE VIEW "GetNotes_View" AS
    SELECT n."NM_ID", COALESCE(n."TaskMast_ID", 0) AS "TaskMast_ID", COALESCE(n."Contact_ID", 0) AS "Contact_ID",
           COALESCE(n."Client_ID", 0) AS "Client_ID", COALESCE(n."OwnerUser_ID", 0) AS "OwnerUser_ID",
           COALESCE(n."Business_ID", 0) AS "Business_ID", COALESCE(n."NoteText", '') AS "Note",
           COALESCE(c."CultureName", '') AS "CultureName", u."FullName" AS "UserFullName",
           COALESCE(n."CreateDate", '1900-01-01') AS "CreateDate", COALESCE(n."Cul_ID", 0) AS "Cul_ID",
           COALESCE(n."User_ID", 0) AS "User_ID"
    FROM "Note_Master" n
    LEFT JOIN "Cultures" c ON c."Cul_ID" = n."Cul_ID"
    LEFT JOIN "UserFullName" u ON u."User_ID" = n."User_ID";

CREATE VIEW "GetProjects_View" AS
    SELECT p."PM_ID", COALESCE(p."ProjectName", '') AS "ProjectName", COALESCE(p."PC_ID", 0) AS "PC_ID",
           c."CategoryDescription" AS "Category", COALESCE(p."Business_ID", 0) AS "Business_ID", b."BusinessName",
           p."FixedRate", p."FixedHours", COALESCE(p."CreateDate", '1900-01-01') AS "CreateDate"
    FROM "Project_Master" p
    LEFT JOIN "Project_Category" c ON c."PC_ID" = p."PC_ID"
    LEFT JOIN "Business_Master" b ON b."Business_ID" = p."Business_ID";

CREATE VIEW "GetRoles_View" AS
    SELECT "Role_ID", COALESCE("RoleCode", '') AS "RoleCode", COALESCE("RoleDesc", '') AS "RoleDesc",
           COALESCE("IsSecurityRole", false) AS "IsSecurityRole", COALESCE("DefaultChargeoutRate", 0)::numeric(14,2) AS "DefaultChargeoutRate",
           COALESCE("IsActive", false) AS "IsActive" FROM "Role_Master";

CREATE VIEW "GetTags_View" AS
    SELECT "Tag_ID", COALESCE("TagText", '') AS "TagText" FROM "Tag";

CREATE VIEW "GetTaskTime_View" AS
    SELECT COALESCE(tm."Business_ID", 0) AS "Business_ID", COALESCE(r."TimeRecordDate", '1900-01-01') AS "TimeRecordDate",
           COALESCE(p."ProjectName", '') AS "ProjectName", tm."TaskMast_ID"::text AS "TaskCode", COALESCE(tm."TaskSubject", '') AS "TaskSubject",
           u."FullName" AS "UserFullName", um."Cost" AS "HourlyRate", round(r."MinutesOnTask" / 60.0, 2) AS "TotalHours"
    FROM "TimeSheet_Record" r
    JOIN "Task_Master" tm ON tm."TaskMast_ID" = r."TaskMast_ID"
    LEFT JOIN "Project_Master" p ON p."PM_ID" = tm."PM_ID"
    LEFT JOIN "UserFullName" u ON u."User_ID" = r."User_ID"
    LEFT JOIN "User_Master" um ON um."User_ID" = r."User_ID";

-- Each task with its latest detail row and the names the task views show.
CREATE VIEW "TaskCurrent" AS
    SELECT tm.*, td."TaskDtl_ID", td."ReviewDate", td."AssignedTo_ID", td."AssignedFrom_ID", td."FollowUpAssignee",
           td."FollowUpAssigner", td."TaskReason_ID", td."OM_ID", td."CreateDate", td."User_ID", pr."PriorityDesc",
           gb."BindingDescription" AS "BindingName", am."ActivityDescription", ut."FullName" AS "AssignedTo",
           uf."FullName" AS "AssignedFrom", om."OutcomeDescription"
    FROM "Task_Master" tm
    LEFT JOIN LATERAL (SELECT * FROM "Task_Detail" x WHERE x."TaskMast_ID" = tm."TaskMast_ID"
                       ORDER BY x."TaskDtl_ID" DESC LIMIT 1) td ON true
    LEFT JOIN "Priority" pr ON pr."Priority_ID" = tm."Priority_ID"
    LEFT JOIN "Global_Bindings" gb ON gb."GBinding_ID" = tm."GBinding_ID"
    LEFT JOIN "Activity_Master" am ON am."AM_ID" = tm."AM_ID"
    LEFT JOIN "UserFullName" ut ON ut."User_ID" = td."AssignedTo_ID"
    LEFT JOIN "UserFullName" uf ON uf."User_ID" = td."AssignedFrom_ID"
    LEFT JOIN "Outcome_Master" om ON om."OM_ID" = td."OM_ID";

CREATE VIEW "GetTasks_View" AS
    SELECT t."TaskMast_ID", COALESCE(t."TaskDtl_ID", 0) AS "TaskDtl_ID", COALESCE(t."IsPerpetual", false) AS "IsPerpetual",
           COALESCE(t."PriorityDesc", '') AS "PriorityDesc", t."TaskMast_ID"::text AS "TaskCode",
           COALESCE(t."TaskSubject", '') AS "TaskSubject", t."BindingName", COALESCE(t."ReviewDate", '1900-01-01') AS "ReviewDate",
           t."ActivityDescription", t."AssignedTo", t."AssignedFrom", t."FollowUpAssignee", t."FollowUpAssigner",
           COALESCE(t."CreateDate", '1900-01-01') AS "CreateDate", COALESCE(t."User_ID", 0) AS "User_ID", t."CompletionDate",
           t."Status"::text AS "Status", COALESCE(t."WI_ID", 0) AS "WI_ID", COALESCE(t."AssignedTo_ID", 0) AS "AssignedTo_ID",
           COALESCE(t."AssignedFrom_ID", 0) AS "AssignedFrom_ID", COALESCE(t."AM_ID", 0) AS "AM_ID",
           COALESCE(t."TaskReason_ID", 0) AS "TaskReason_ID", COALESCE(t."Contact_ID", 0) AS "Contact_ID",
           COALESCE(t."Business_ID", 0) AS "Business_ID", COALESCE(t."Client_ID", 0) AS "Client_ID",
           COALESCE(t."Staff_User_ID", 0) AS "Staff_User_ID", COALESCE(t."OutcomeDescription", '') AS "OutcomeDescription",
           COALESCE(t."OM_ID", 0) AS "OM_ID", t."ATM_ID", at."Extension", COALESCE(p."ProjectName", '') AS "ProjectName",
           (SELECT count(*)::integer FROM "Note_Master" n WHERE n."TaskMast_ID" = t."TaskMast_ID") AS "CountNM_ID",
           (SELECT count(*)::integer FROM "Attachment_Master" m WHERE m."TaskMast_ID" = t."TaskMast_ID") AS "CountATM_ID",
           cf."CustomField_ID", cf."IsEditAction", t."ObjectInstanceIDList", t."MetaData",
           COALESCE(t."AcceptOnDocDownload", false) AS "AcceptOnDocDownload"
    FROM "TaskCurrent" t
    LEFT JOIN "Attachment_Master" at ON at."ATM_ID" = t."ATM_ID"
    LEFT JOIN "Project_Master" p ON p."PM_ID" = t."PM_ID"
    LEFT JOIN LATERAL (SELECT * FROM "Custom_Fields_Activity_Master" x WHERE x."AM_ID" = t."AM_ID"
                       ORDER BY x."CFAM_ID" LIMIT 1) cf ON true;

CREATE VIEW "GetUsers_View" AS
    SELECT u."User_ID", COALESCE(u."UserCode", '') AS "Code", f."FullName" AS "UserName", COALESCE(u."LoginName", '') AS "LoginName",
           NULL::text AS "Office"
    FROM "User_Master" u
    JOIN "UserFullName" f ON f."User_ID" = u."User_ID";

CREATE VIEW "GetWorkflowActivity_View" AS
    SELECT t."Business_ID", wm."WorkflowDesc", t."ActivityDescription", COALESCE(t."PriorityDesc", '') AS "PriorityDesc",
           t."BindingName", COALESCE(t."ReviewDate", '1900-01-01') AS "ReviewDate", t."AssignedTo",
           COALESCE(um."Cost", 0)::numeric(14,2) AS "UserCost", t."AssignedFrom", t."FollowUpAssignee" AS "AssigneeFollowUpDate",
           t."FollowUpAssigner" AS "AssignerFollowUpDate", COALESCE(t."CreateDate", '1900-01-01') AS "CreateDate",
           t."CompletionDate", t."AssignToIDList", COALESCE(t."AssignToRole", false) AS "AssignToRole",
           t."Status"::text AS "Status", COALESCE(t."OutcomeDescription", '') AS "OutcomeDescription"
    FROM "TaskCurrent" t
    LEFT JOIN "Workflow_Master" wm ON wm."WM_ID" = t."WM_ID"
    LEFT JOIN "User_Master" um ON um."User_ID" = t."AssignedTo_ID";

CREATE VIEW "ProcessMonitorWorkflows" AS
    SELECT wm."WM_ID", wm."WorkflowName", wm."WorkflowDesc", wm."Status",
           (SELECT count(*)::integer FROM "Workflow_Instance" wi WHERE wi."WM_ID" = wm."WM_ID"
                AND NOT wi."IsCancelled" AND coalesce(wi."Status", '') <> 'Completed') AS "ActiveInstances"
    FROM "Workflow_Master" wm;

CREATE VIEW "ProcessMonitorActivities" AS
    SELECT am."AM_ID", am."ActivityDescription", am."Status",
           (SELECT count(*)::integer FROM "Task_Master" tm WHERE tm."AM_ID" = am."AM_ID" AND tm."CompletionDate" IS NULL) AS "OpenTasks"
    FROM "Activity_Master" am;

CREATE VIEW "ProcessMonitorWorkflowInstances" AS
    SELECT wi."WM_ID", wi."WI_ID", wi."Status", wi."Create_Date", wi."Date_Last_Modified", wi."IsSuspended", wi."IsCancelled"
    FROM "Workflow_Instance" wi;

CREATE VIEW "ProcessMonitorActivityInstances" AS
    SELECT tm."AM_ID", tm."TaskMast_ID", tm."TaskSubject", tm."Status", tm."Staff_User_ID", u."FullName" AS "AssignedTo",
           tm."CompletionDate"
    FROM "Task_Master" tm
    LEFT JOIN "UserFullName" u ON u."User_ID" = tm."Staff_User_ID";

-- Open tasks per user and priority code (H, M, L), the three priority-count views' source.
CREATE VIEW "TaskPriorityCount" AS
    SELECT u."User_ID", p."PriorityCode", count(tm."TaskMast_ID")::integer AS "TaskCount"
    FROM "User_Master" u
    CROSS JOIN "Priority" p
    LEFT JOIN "Task_Master" tm ON tm."Staff_User_ID" = u."User_ID" AND tm."Priority_ID" = p."Priority_ID" AND tm."CompletionDate" IS NULL
    GROUP BY u."User_ID", p."PriorityCode";

CREATE VIEW "TaskHighPriorityCount_View" AS
    SELECT "User_ID", "TaskCount" FROM "TaskPriorityCount" WHERE "PriorityCode" = 'H';

CREATE VIEW "TaskMediumPriorityCount_View" AS
    SELECT "User_ID", "TaskCount" FROM "TaskPriorityCount" WHERE "PriorityCode" = 'M';

CREATE VIEW "TaskLowPriorityCount_View" AS
    SELECT "User_ID", "TaskCount" FROM "TaskPriorityCount" WHERE "PriorityCode" = 'L';
