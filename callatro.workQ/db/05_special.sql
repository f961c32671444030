-- workQ database: the procedures that don't follow the per-table shape, written from their callers
-- (008 GenericFilterSearch, 007 CustomObjectsDBProviders, 005 activities, 002 DocumentQueueAccess).

-- Relations between tables, as SQL Server's catalog gives them: a column of FK_Table that has the
-- name of PK_Table's key column refers to PK_Table.
CREATE VIEW "TableRelations" AS
    WITH pk AS (
        SELECT c.relname AS tbl, a.attname AS col
        FROM pg_index i
        JOIN pg_class c ON c.oid = i.indrelid
        JOIN pg_namespace n ON n.oid = c.relnamespace AND n.nspname = 'public'
        JOIN pg_attribute a ON a.attrelid = c.oid AND a.attnum = i.indkey[0]
        WHERE i.indisprimary AND i.indnatts = 1)
    SELECT pk.tbl::text COLLATE "default" AS "PK_Table", pk.col::text COLLATE "default" AS "PK_Column",
           c.relname::text COLLATE "default" AS "FK_Table", a.attname::text COLLATE "default" AS "FK_Column"
    FROM pk
    JOIN pg_attribute a ON a.attname = pk.col AND a.attnum > 0 AND NOT a.attisdropped
    JOIN pg_class c ON c.oid = a.attrelid AND c.relkind = 'r' AND c.relname <> pk.tbl
    JOIN pg_namespace n ON n.oid = c.relnamespace AND n.nspname = 'public';

-- The key of each table in the list (FK columns empty) and the relations that touch them.
CREATE FUNCTION "GetTableConstraintsByTableNameList"("PKTableNameList" text)
RETURNS TABLE("PK_Table" text, "PK_Column" text, "FK_Table" text, "FK_Column" text) LANGUAGE sql STABLE AS $$
    SELECT c.relname::text, a.attname::text, NULL, NULL
    FROM pg_index i
    JOIN pg_class c ON c.oid = i.indrelid
    JOIN pg_namespace n ON n.oid = c.relnamespace AND n.nspname = 'public'
    JOIN pg_attribute a ON a.attrelid = c.oid AND a.attnum = i.indkey[0]
    WHERE i.indisprimary AND c.relname = ANY (string_to_array("PKTableNameList", ','))
    UNION ALL
    SELECT * FROM "TableRelations" r
    WHERE r."PK_Table" = ANY (string_to_array("PKTableNameList", ',')) OR r."FK_Table" = ANY (string_to_array("PKTableNameList", ','))
$$;

-- The shortest chain of relations from Table1 to Table2: row 0 is Table1 itself, each later row
-- the table joined (ToTable) to the one before it (FromTable).
CREATE FUNCTION "GetTablesRelation"("Table1" text, "Table2" text)
RETURNS TABLE("Step" integer, "FromTable" text, "ToTable" text) LANGUAGE sql STABLE AS $$
    WITH RECURSIVE edges AS (
        SELECT "PK_Table" AS a, "FK_Table" AS b FROM "TableRelations"
        UNION SELECT "FK_Table", "PK_Table" FROM "TableRelations"),
    paths AS (
        SELECT "Table1" AS tbl, ARRAY["Table1"] AS path
        UNION ALL
        SELECT e.b, p.path || e.b FROM paths p JOIN edges e ON e.a = p.tbl
        WHERE e.b <> ALL (p.path) AND cardinality(p.path) < 4 AND p.tbl <> "Table2"),
    best AS (SELECT path FROM paths WHERE tbl = "Table2" ORDER BY cardinality(path) LIMIT 1)
    SELECT (s.i - 1)::integer, CASE WHEN s.i > 1 THEN best.path[s.i - 1] END, s.t
    FROM best, unnest(best.path) WITH ORDINALITY AS s(t, i)
    ORDER BY s.i
$$;

-- The first column of a view, which the views here are keyed on.
CREATE FUNCTION "GetViewPKByViewName"("ViewName" text) RETURNS TABLE("PK_Column" text) LANGUAGE sql STABLE AS $$
    SELECT a.attname::text FROM pg_attribute a
    WHERE a.attrelid = to_regclass(quote_ident("ViewName")) AND a.attnum = 1
$$;

-- Column defaults in SQL Server's catalog form, which GetDB_TableDefaults reads.
CREATE FUNCTION "GetTableDefaults"() RETURNS TABLE("TableName" text, "ColumnName" text, "DefaultValue" text) LANGUAGE sql STABLE AS $$
    SELECT c.table_name::text, c.column_name::text,
           CASE WHEN c.column_default = 'now()' THEN '(getdate())'
                WHEN c.column_default = 'gen_random_uuid()' THEN '(newid())'
                ELSE '(' || c.column_default || ')' END
    FROM information_schema.columns c
    JOIN information_schema.tables t ON t.table_schema = c.table_schema AND t.table_name = c.table_name AND t.table_type = 'BASE TABLE'
    WHERE c.table_schema = 'public' AND c.column_default IS NOT NULL AND c.is_identity = 'NO'
$$;

CREATE FUNCTION "GetCustomFieldsByBinding"("OwnerObject" text) RETURNS SETOF "Custom_Fields" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Custom_Fields" WHERE "OwnerObject" = "GetCustomFieldsByBinding"."OwnerObject" ORDER BY "CustomField_ID"
$$;

-- The IDs of the rows of TableName whose custom-field XML holds RootNode (under the group
-- ConnectorName when one is given) with a value that compares with NodeVal by Operator. For LIKE,
-- $ in NodeVal is the wildcard. The column is named after the table's key, so a cursor carries it.
CREATE FUNCTION "SelectRecordsByCustomFieldValues"("TableName" text, "ConnectorName" text, "RootNode" text, "Operator" text, "NodeVal" text)
RETURNS refcursor LANGUAGE plpgsql AS $$
DECLARE
    result refcursor := 'SelectRecordsByCustomFieldValues';
    keycol text;
    path text := '//' || CASE WHEN coalesce("ConnectorName", '') = '' THEN '' ELSE "ConnectorName" || '/' END || "RootNode" || '/text()';
    op text := upper("Operator");
    cmp text;
BEGIN
    IF op NOT IN ('=', '<>', '<', '>', '<=', '>=', 'LIKE') THEN
        RAISE EXCEPTION 'Operator % is not valid', "Operator";
    END IF;
    SELECT "PK_Column" INTO keycol FROM "GetTableConstraintsByTableNameList"("TableName") WHERE "FK_Table" IS NULL;
    IF op = 'LIKE' THEN
        cmp := 'v ILIKE replace($2, ''$'', ''%'')';
    ELSIF "NodeVal" ~ '^-?[0-9]+(\.[0-9]+)?$' THEN
        cmp := 'CASE WHEN v ~ ''^-?[0-9]+(\.[0-9]+)?$'' THEN v::numeric ' || op || ' $2::numeric END';
    ELSE
        cmp := 'v ' || op || ' $2';
    END IF;
    OPEN result FOR EXECUTE format(
        'SELECT %1$I FROM (SELECT %1$I, (xpath($1, %2$I::xml))[1]::text AS v FROM %3$I WHERE %2$I IS NOT NULL AND %2$I <> '''') x WHERE ',
        keycol, 'CustomFields', "TableName") || cmp USING path, "NodeVal";
    RETURN result;
END
$$;

-- The built-in filter columns of the tables in FilterTableList (ColName is Table.Column), less
-- those in IgnoreColumnList.
CREATE FUNCTION "GetFilterColumnData"("FilterTableList" text, "IgnoreColumnList" text)
RETURNS TABLE("ColName" text, "ColDesc" text, "DisplayMember" text, "IsVirtual" boolean, "ConnectorName" text) LANGUAGE sql STABLE AS $$
    SELECT f."ColName", f."ColDesc", f."DisplayMember", false, NULL::text
    FROM "FilterColumns" f
    WHERE split_part(f."ColName" COLLATE "default", '.', 1) = ANY (string_to_array("FilterTableList", ','))
      AND f."ColName" <> ALL (string_to_array(coalesce("IgnoreColumnList", ''), ','))
    ORDER BY f."FilterColumn_ID"
$$;

CREATE FUNCTION "GetObject_TagByOwnerObject_ID"("GBinding_ID" integer, "OwnerObject_ID" integer)
RETURNS TABLE("OT_ID" integer, "Tag_ID" integer, "TagText" varchar) LANGUAGE sql STABLE AS $$
    SELECT o."OT_ID", o."Tag_ID", t."TagText"
    FROM "Object_Tag" o JOIN "Tag" t ON t."Tag_ID" = o."Tag_ID"
    WHERE o."GBinding_ID" = $1 AND o."OwnerObject_ID" = $2
$$;

-- The connector behind a custom object (its Custom_Fields row): where and how it is reached.
CREATE FUNCTION "GetExternalAppConnectionParamsByOwnerObject"("OwnerObject" text)
RETURNS TABLE("ConnectorCode" varchar, "ConnectorAssembly" varchar, "IsRemote" boolean, "WebserviceURL" varchar, "ServiceMethodName" varchar) LANGUAGE sql STABLE AS $$
    SELECT m."ConnectorCode", m."ConnectorAssembly", f."IsRemote", a."WebServiceURL", f."ServiceMethodName"
    FROM "Custom_Fields" f
    JOIN "Connector_Master" m ON m."ConMast_ID" = f."ConMast_ID"
    LEFT JOIN "Application" a ON a."App_ID" = f."App_ID"
    WHERE f."OwnerObject" = $1 AND m."Enabled"
$$;

-- Where the applications bound to a global binding are called back.
CREATE FUNCTION "GetExternalAppCallbackParamsByGBinding"("GBinding_ID" integer)
RETURNS TABLE("OwnerObject" varchar, "App_ID" integer, "AppName" varchar, "CallbackURL" varchar, "SecurityToken" uuid) LANGUAGE sql STABLE AS $$
    SELECT f."OwnerObject", a."App_ID", a."AppName", a."CallbackURL", a."SecurityToken"
    FROM "Custom_Fields" f JOIN "Application" a ON a."App_ID" = f."App_ID"
    WHERE f."GBinding_ID" = $1
$$;

-- Code and full name of each application.
CREATE FUNCTION "GetUserApplications"("User_ID" text) RETURNS TABLE("AppName" varchar, "AppDesc" varchar) LANGUAGE sql STABLE AS $$
    SELECT "AppName", "AppDesc" FROM "Application" ORDER BY "App_ID"
$$;

-- The object a custom object derives from: the owner of the custom-field set its own set links to.
CREATE FUNCTION "GetCustomObjectDerivationByObjectName"("ObjectName" text) RETURNS TABLE("DerivedFromObjectName" varchar) LANGUAGE sql STABLE AS $$
    SELECT (SELECT l."OwnerObject" FROM "Custom_Fields" f JOIN "Custom_Fields" l ON l."CustomField_ID" = f."LinkedCustomField_ID"
            WHERE f."OwnerObject" = $1 ORDER BY f."CustomField_ID" LIMIT 1)
$$;

CREATE FUNCTION "GetActivityOutcomes"("AM_ID" integer)
RETURNS TABLE("Rec_ID" integer, "Code" varchar, "Description" varchar, "Weight" smallint) LANGUAGE sql STABLE AS $$
    SELECT o."OM_ID", o."OutcomeCode", o."OutcomeDescription", a."Weight"
    FROM "Activity_Outcome" a JOIN "Outcome_Master" o ON o."OM_ID" = a."OM_ID"
    WHERE a."AM_ID" = $1 ORDER BY a."Weight", a."AO_ID"
$$;

-- Custom objects: one table per object (named by the caller) with ID, ForeignKey_ID, CustomFields,
-- User_ID, Create_Date and DateLastModified.
CREATE FUNCTION "SelectCustomObjectByID"("TableName" text, "KeyVal" integer)
RETURNS TABLE("ID" integer, "ForeignKey_ID" integer, "CustomFields" text, "User_ID" integer, "Create_Date" timestamp, "DateLastModified" timestamp)
LANGUAGE plpgsql STABLE AS $$
BEGIN
    RETURN QUERY EXECUTE format('SELECT "ID", "ForeignKey_ID", "CustomFields"::text, "User_ID", "Create_Date", "DateLastModified" FROM %I WHERE "ID" = $1', "TableName") USING "KeyVal";
END
$$;

CREATE FUNCTION "SelectCustomObjectByIDList"("TableName" text, "KeyVal" text)
RETURNS TABLE("ID" integer, "ForeignKey_ID" integer, "CustomFields" text, "User_ID" integer, "Create_Date" timestamp, "DateLastModified" timestamp)
LANGUAGE plpgsql STABLE AS $$
BEGIN
    RETURN QUERY EXECUTE format('SELECT "ID", "ForeignKey_ID", "CustomFields"::text, "User_ID", "Create_Date", "DateLastModified" FROM %I WHERE "ID" = ANY (string_to_array($1, '','')::integer[])', "TableName") USING "KeyVal";
END
$$;

CREATE FUNCTION "InsertCustomObjectByID"("TableName" text, "KeyVal" integer, "ForeignKey_ID" integer, "CustomFields" text, "User_ID" integer, "Create_Date" timestamp, "DateLastModified" timestamp)
RETURNS TABLE("ID" integer) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY EXECUTE format('INSERT INTO %I ("ForeignKey_ID", "CustomFields", "User_ID", "Create_Date", "DateLastModified") VALUES ($1, $2, $3, $4, $5) RETURNING "ID"', "TableName")
        USING "ForeignKey_ID", "CustomFields", "User_ID", "Create_Date", "DateLastModified";
END
$$;

CREATE FUNCTION "UpdateCustomObjectByID"("TableName" text, "KeyVal" integer, "ForeignKey_ID" integer, "CustomFields" text, "User_ID" integer, "Create_Date" timestamp, "DateLastModified" timestamp,
                                         "OKeyVal" integer, "OForeignKey_ID" integer, "OCustomFields" text, "OUser_ID" integer, "OCreate_Date" timestamp, "ODateLastModified" timestamp)
RETURNS TABLE("ID" integer) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY EXECUTE format('UPDATE %I SET "ForeignKey_ID" = $1, "CustomFields" = $2, "User_ID" = $3, "Create_Date" = $4, "DateLastModified" = $5 WHERE "ID" = $6 RETURNING "ID"', "TableName")
        USING "ForeignKey_ID", "CustomFields", "User_ID", "Create_Date", "DateLastModified", "OKeyVal";
END
$$;

CREATE FUNCTION "DeleteCustomObjectByID"("TableName" text, "KeyVal" integer) RETURNS TABLE("ID" integer) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY EXECUTE format('DELETE FROM %I WHERE "ID" = $1 RETURNING "ID"', "TableName") USING "KeyVal";
END
$$;

-- Document-production queue: requests wait as PENDING, a producer's answer replaces the object and
-- the status, and a handled item is set INACTIVE.
CREATE FUNCTION "EnqueueDocumentRequest"("WI_ID" integer, "Template_ID" integer, "ActivityUniqueID" text, "Priority" integer, "Status" text,
                                         "DocQueueObject" bytea, "User_ID" integer, "CreateDate" timestamp, "DateLastModified" timestamp)
RETURNS void LANGUAGE sql AS $$
    INSERT INTO "Document_Queue" ("WI_ID", "Template_ID", "ActivityUniqueID", "Priority", "Status", "DocQueueObject", "User_ID", "CreateDate", "DateLastModified")
    VALUES ($1, $2, $3, $4, $5, $6, $7, $8, $9)
$$;

CREATE FUNCTION "GetDocumentProductionRequests"("Qty" integer) RETURNS SETOF "Document_Queue" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Document_Queue" WHERE "Status" = 'PENDING' ORDER BY "Priority", "DocQueue_ID" LIMIT $1
$$;

CREATE FUNCTION "GetDocumentProductionResponses"("Qty" integer) RETURNS SETOF "Document_Queue" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Document_Queue" WHERE "Status" NOT IN ('PENDING', 'INACTIVE') ORDER BY "Priority", "DocQueue_ID" LIMIT $1
$$;

CREATE FUNCTION "SubmitDocumentProductionResponse"("DocQueue_ID" integer, "DocQueueObject" bytea, "Status" text) RETURNS void LANGUAGE sql AS $$
    UPDATE "Document_Queue" SET "DocQueueObject" = $2, "Status" = $3, "DateLastModified" = now() WHERE "DocQueue_ID" = $1
$$;

CREATE FUNCTION "DeactivateDocumentQueueItem"("DocQueue_ID" integer) RETURNS void LANGUAGE sql AS $$
    UPDATE "Document_Queue" SET "Status" = 'INACTIVE', "DateLastModified" = now() WHERE "DocQueue_ID" = $1
$$;

-- The framework server's own reads (its IBPM, ISendEmail, IUsers, IProjects and IStudio operations).

-- An activity's default property values: Activity_Master.Properties holds them as XML, one element
-- per property (<Properties><Subject>Review</Subject></Properties>).
CREATE FUNCTION "GetActivityDefaults"("AM_ID" integer) RETURNS TABLE("PropertyCode" text, "PropertyValue" text) LANGUAGE sql STABLE AS $$
    SELECT p.code, p.value FROM "Activity_Master" a,
        XMLTABLE('/*/*' PASSING CAST(nullif(a."Properties", '') AS xml) COLUMNS code text PATH 'local-name()', value text PATH '.') p
    WHERE a."AM_ID" = $1
$$;

-- The custom-field sets (custom objects) an activity works on.
CREATE FUNCTION "GetCustomFieldsActivityByAM_ID"("AM_ID" integer) RETURNS SETOF "Custom_Fields_Activity_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Custom_Fields_Activity_Master" WHERE "AM_ID" = $1 ORDER BY "CFAM_ID"
$$;

-- The e-mail address of a business (IDOwner 0), client (1), contact (2) or user (3): a primary one
-- first; a client's is one of its contacts', the main contact's first.
CREATE FUNCTION "GetEmailAddressByIDOwner"("ID" integer, "IDOwner" integer) RETURNS TABLE("Email" varchar) LANGUAGE sql STABLE AS $$
    SELECT a."Email" FROM "Address" a
    LEFT JOIN "Contact_Master" c ON c."Contact_ID" = a."Contact_ID"
    WHERE coalesce(a."Email", '') <> ''
      AND CASE $2 WHEN 0 THEN a."Business_ID" = $1 WHEN 1 THEN c."Client_ID" = $1 WHEN 2 THEN a."Contact_ID" = $1 WHEN 3 THEN a."OwnerUser_ID" = $1 END
    ORDER BY c."IsMainContact" IS TRUE DESC, a."IsPrimaryEmail" IS TRUE DESC, a."Address_ID"
    LIMIT 1
$$;

-- What one entry of a recipient list stands for: a role ID gives the addresses (;-separated) of the
-- users in that role who are bound to the binding's owner object (Binding_Group, directly or
-- through their group); any other entry (an address) comes back as it is.
CREATE FUNCTION "GetEmailFromBindingAndRole"("GBinding_ID" integer, "Owner_ID" integer, "RoleID" text) RETURNS TABLE("Email" text) LANGUAGE sql STABLE AS $$
    SELECT CASE WHEN trim($3) ~ '^[0-9]+$' THEN coalesce((
        SELECT string_agg(DISTINCT e."Email", ';') FROM "Binding_Group" b
        LEFT JOIN "Group_User" g ON g."GM_ID" = b."GM_ID"
        JOIN "Role_User" r ON r."User_ID" IN (b."Staff_User_ID", g."Staff_User_ID") AND r."Role_ID"::text = trim($3)
        CROSS JOIN LATERAL "GetEmailAddressByIDOwner"(r."User_ID", 3) e
        WHERE b."GBinding_ID" = $1 AND b."Owner_ID" = $2), '')
    ELSE $3 END
$$;

-- The outcome chosen on a task (its latest detail row).
CREATE FUNCTION "GetTaskOutcome"("TaskMast_ID" integer) RETURNS TABLE("OM_ID" integer, "OutcomeDescription" varchar, "ObjectInstanceIDList" varchar) LANGUAGE sql STABLE AS $$
    SELECT "OM_ID", "OutcomeDescription", "ObjectInstanceIDList" FROM "TaskCurrent" WHERE "TaskMast_ID" = $1
$$;

CREATE FUNCTION "GetDisabledConnectors"() RETURNS TABLE("ConnectorCode" varchar) LANGUAGE sql STABLE AS $$
    SELECT "ConnectorCode" FROM "Connector_Master" WHERE NOT coalesce("Enabled", false) ORDER BY "ConMast_ID"
$$;

CREATE FUNCTION "GetSecurityRolesForUser"("User_ID" integer) RETURNS TABLE("Role_ID" integer) LANGUAGE sql STABLE AS $$
    SELECT r."Role_ID" FROM "Role_User" u JOIN "Role_Master" r ON r."Role_ID" = u."Role_ID"
    WHERE u."User_ID" = $1 AND r."IsSecurityRole" ORDER BY r."Role_ID"
$$;

CREATE FUNCTION "GetProjectRoles"("PM_ID" integer)
RETURNS TABLE("RP_ID" integer, "PM_ID" integer, "Role_ID" integer, "RoleCode" varchar, "RoleDesc" varchar, "ChargeoutRate" numeric) LANGUAGE sql STABLE AS $$
    SELECT p."RP_ID", p."PM_ID", p."Role_ID", r."RoleCode", r."RoleDesc", p."ChargeoutRate"
    FROM "Role_Project" p JOIN "Role_Master" r ON r."Role_ID" = p."Role_ID"
    WHERE p."PM_ID" = $1 ORDER BY p."RP_ID"
$$;

-- The workflows that can be started on an object of a binding.
CREATE FUNCTION "GetPossibleTriggersByGlobalBinding"("GBinding_ID" integer)
RETURNS TABLE("WM_ID" integer, "WorkflowName" varchar, "WorkflowDesc" varchar) LANGUAGE sql STABLE AS $$
    SELECT "WM_ID", "WorkflowName", "WorkflowDesc" FROM "Workflow_Master" WHERE "GBinding_ID" = $1 ORDER BY "WM_ID"
$$;
