-- workQ database: the stored procedures of each table, as functions of the same name.
-- Select<T>ByID returns the row; Insert/Update/Delete<T>ByID return the key of each row they
-- wrote, which the SQL Server stand-in hands back as the output parameter and as the row count.

CREATE FUNCTION "SelectControl_MasterByID"("KeyVal" integer) RETURNS SETOF "Control_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Control_Master" WHERE "Control_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertControl_MasterByID"("KeyVal" integer, "ControlName" text, "ControlDesc" text, "DisplaySequence" integer) RETURNS TABLE("Control_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Control_Master" ("ControlName", "ControlDesc", "DisplaySequence")
    VALUES ("InsertControl_MasterByID"."ControlName", "InsertControl_MasterByID"."ControlDesc", "InsertControl_MasterByID"."DisplaySequence")
    RETURNING "Control_Master"."Control_ID"
$$;

CREATE FUNCTION "UpdateControl_MasterByID"("KeyVal" integer, "ControlName" text, "ControlDesc" text, "DisplaySequence" integer, "OKeyVal" integer, "OControlName" text, "OControlDesc" text, "ODisplaySequence" integer) RETURNS TABLE("Control_ID" integer) LANGUAGE sql AS $$
    UPDATE "Control_Master" SET "ControlName" = "UpdateControl_MasterByID"."ControlName", "ControlDesc" = "UpdateControl_MasterByID"."ControlDesc", "DisplaySequence" = "UpdateControl_MasterByID"."DisplaySequence"
    WHERE "Control_Master"."Control_ID" = "UpdateControl_MasterByID"."OKeyVal"
    RETURNING "Control_Master"."Control_ID"
$$;

CREATE FUNCTION "DeleteControl_MasterByID"("KeyVal" integer) RETURNS TABLE("Control_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Control_Master" WHERE "Control_Master"."Control_ID" = "DeleteControl_MasterByID"."KeyVal"
    RETURNING "Control_Master"."Control_ID"
$$;

CREATE FUNCTION "SelectCountryByID"("KeyVal" integer) RETURNS SETOF "Country" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Country" WHERE "Country_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertCountryByID"("KeyVal" integer, "SortOrder" integer, "CommonName" text, "FormalName" text, "Type" text, "SubType" text, "Sovereignty" text, "Capital" text, "ISO4217" text, "ISO4217Currency" text, "ITUTelephoneCode" integer, "ISO3166Code" text, "ISO3166Code3" text, "ISO3166Number" integer, "IANACode" text) RETURNS TABLE("Country_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Country" ("SortOrder", "CommonName", "FormalName", "Type", "SubType", "Sovereignty", "Capital", "ISO4217", "ISO4217Currency", "ITUTelephoneCode", "ISO3166Code", "ISO3166Code3", "ISO3166Number", "IANACode")
    VALUES ("InsertCountryByID"."SortOrder", "InsertCountryByID"."CommonName", "InsertCountryByID"."FormalName", "InsertCountryByID"."Type", "InsertCountryByID"."SubType", "InsertCountryByID"."Sovereignty", "InsertCountryByID"."Capital", "InsertCountryByID"."ISO4217", "InsertCountryByID"."ISO4217Currency", "InsertCountryByID"."ITUTelephoneCode", "InsertCountryByID"."ISO3166Code", "InsertCountryByID"."ISO3166Code3", "InsertCountryByID"."ISO3166Number", "InsertCountryByID"."IANACode")
    RETURNING "Country"."Country_ID"
$$;

CREATE FUNCTION "UpdateCountryByID"("KeyVal" integer, "SortOrder" integer, "CommonName" text, "FormalName" text, "Type" text, "SubType" text, "Sovereignty" text, "Capital" text, "ISO4217" text, "ISO4217Currency" text, "ITUTelephoneCode" integer, "ISO3166Code" text, "ISO3166Code3" text, "ISO3166Number" integer, "IANACode" text, "OKeyVal" integer, "OSortOrder" integer, "OCommonName" text, "OFormalName" text, "OType" text, "OSubType" text, "OSovereignty" text, "OCapital" text, "OISO4217" text, "OISO4217Currency" text, "OITUTelephoneCode" integer, "OISO3166Code" text, "OISO3166Code3" text, "OISO3166Number" integer, "OIANACode" text) RETURNS TABLE("Country_ID" integer) LANGUAGE sql AS $$
    UPDATE "Country" SET "SortOrder" = "UpdateCountryByID"."SortOrder", "CommonName" = "UpdateCountryByID"."CommonName", "FormalName" = "UpdateCountryByID"."FormalName", "Type" = "UpdateCountryByID"."Type", "SubType" = "UpdateCountryByID"."SubType", "Sovereignty" = "UpdateCountryByID"."Sovereignty", "Capital" = "UpdateCountryByID"."Capital", "ISO4217" = "UpdateCountryByID"."ISO4217", "ISO4217Currency" = "UpdateCountryByID"."ISO4217Currency", "ITUTelephoneCode" = "UpdateCountryByID"."ITUTelephoneCode", "ISO3166Code" = "UpdateCountryByID"."ISO3166Code", "ISO3166Code3" = "UpdateCountryByID"."ISO3166Code3", "ISO3166Number" = "UpdateCountryByID"."ISO3166Number", "IANACode" = "UpdateCountryByID"."IANACode"
    WHERE "Country"."Country_ID" = "UpdateCountryByID"."OKeyVal"
    RETURNING "Country"."Country_ID"
$$;

CREATE FUNCTION "DeleteCountryByID"("KeyVal" integer) RETURNS TABLE("Country_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Country" WHERE "Country"."Country_ID" = "DeleteCountryByID"."KeyVal"
    RETURNING "Country"."Country_ID"
$$;

CREATE FUNCTION "SelectCulturesByID"("KeyVal" integer) RETURNS SETOF "Cultures" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Cultures" WHERE "Cul_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertCulturesByID"("KeyVal" integer, "CultureName" text, "Description" text) RETURNS TABLE("Cul_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Cultures" ("CultureName", "Description")
    VALUES ("InsertCulturesByID"."CultureName", "InsertCulturesByID"."Description")
    RETURNING "Cultures"."Cul_ID"
$$;

CREATE FUNCTION "UpdateCulturesByID"("KeyVal" integer, "CultureName" text, "Description" text, "OKeyVal" integer, "OCultureName" text, "ODescription" text) RETURNS TABLE("Cul_ID" integer) LANGUAGE sql AS $$
    UPDATE "Cultures" SET "CultureName" = "UpdateCulturesByID"."CultureName", "Description" = "UpdateCulturesByID"."Description"
    WHERE "Cultures"."Cul_ID" = "UpdateCulturesByID"."OKeyVal"
    RETURNING "Cultures"."Cul_ID"
$$;

CREATE FUNCTION "DeleteCulturesByID"("KeyVal" integer) RETURNS TABLE("Cul_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Cultures" WHERE "Cultures"."Cul_ID" = "DeleteCulturesByID"."KeyVal"
    RETURNING "Cultures"."Cul_ID"
$$;

CREATE FUNCTION "SelectCustom_FieldsByID"("KeyVal" integer) RETURNS SETOF "Custom_Fields" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Custom_Fields" WHERE "CustomField_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertCustom_FieldsByID"("KeyVal" integer, "OwnerObject" text, "GBinding_ID" integer, "CustomFields" text, "ConMast_ID" integer, "LinkedCustomField_ID" integer, "MasterTableName" text, "IsUserCustomObject" boolean, "App_ID" integer, "IsRemote" boolean, "ServiceMethodName" text, "CanTriggerWorkflow" boolean) RETURNS TABLE("CustomField_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Custom_Fields" ("OwnerObject", "GBinding_ID", "CustomFields", "ConMast_ID", "LinkedCustomField_ID", "MasterTableName", "IsUserCustomObject", "App_ID", "IsRemote", "ServiceMethodName", "CanTriggerWorkflow")
    VALUES ("InsertCustom_FieldsByID"."OwnerObject", "InsertCustom_FieldsByID"."GBinding_ID", "InsertCustom_FieldsByID"."CustomFields", "InsertCustom_FieldsByID"."ConMast_ID", "InsertCustom_FieldsByID"."LinkedCustomField_ID", "InsertCustom_FieldsByID"."MasterTableName", "InsertCustom_FieldsByID"."IsUserCustomObject", "InsertCustom_FieldsByID"."App_ID", "InsertCustom_FieldsByID"."IsRemote", "InsertCustom_FieldsByID"."ServiceMethodName", "InsertCustom_FieldsByID"."CanTriggerWorkflow")
    RETURNING "Custom_Fields"."CustomField_ID"
$$;

CREATE FUNCTION "UpdateCustom_FieldsByID"("KeyVal" integer, "OwnerObject" text, "GBinding_ID" integer, "CustomFields" text, "ConMast_ID" integer, "LinkedCustomField_ID" integer, "MasterTableName" text, "IsUserCustomObject" boolean, "App_ID" integer, "IsRemote" boolean, "ServiceMethodName" text, "CanTriggerWorkflow" boolean, "OKeyVal" integer, "OOwnerObject" text, "OGBinding_ID" integer, "OCustomFields" text, "OConMast_ID" integer, "OLinkedCustomField_ID" integer, "OMasterTableName" text, "OIsUserCustomObject" boolean, "OApp_ID" integer, "OIsRemote" boolean, "OServiceMethodName" text, "OCanTriggerWorkflow" boolean) RETURNS TABLE("CustomField_ID" integer) LANGUAGE sql AS $$
    UPDATE "Custom_Fields" SET "OwnerObject" = "UpdateCustom_FieldsByID"."OwnerObject", "GBinding_ID" = "UpdateCustom_FieldsByID"."GBinding_ID", "CustomFields" = "UpdateCustom_FieldsByID"."CustomFields", "ConMast_ID" = "UpdateCustom_FieldsByID"."ConMast_ID", "LinkedCustomField_ID" = "UpdateCustom_FieldsByID"."LinkedCustomField_ID", "MasterTableName" = "UpdateCustom_FieldsByID"."MasterTableName", "IsUserCustomObject" = "UpdateCustom_FieldsByID"."IsUserCustomObject", "App_ID" = "UpdateCustom_FieldsByID"."App_ID", "IsRemote" = "UpdateCustom_FieldsByID"."IsRemote", "ServiceMethodName" = "UpdateCustom_FieldsByID"."ServiceMethodName", "CanTriggerWorkflow" = "UpdateCustom_FieldsByID"."CanTriggerWorkflow"
    WHERE "Custom_Fields"."CustomField_ID" = "UpdateCustom_FieldsByID"."OKeyVal"
    RETURNING "Custom_Fields"."CustomField_ID"
$$;

CREATE FUNCTION "DeleteCustom_FieldsByID"("KeyVal" integer) RETURNS TABLE("CustomField_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Custom_Fields" WHERE "Custom_Fields"."CustomField_ID" = "DeleteCustom_FieldsByID"."KeyVal"
    RETURNING "Custom_Fields"."CustomField_ID"
$$;

CREATE FUNCTION "SelectCustom_Fields_Activity_MasterByID"("KeyVal" integer) RETURNS SETOF "Custom_Fields_Activity_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Custom_Fields_Activity_Master" WHERE "CFAM_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertCustom_Fields_Activity_MasterByID"("KeyVal" integer, "CustomField_ID" integer, "AM_ID" integer, "IsEditAction" boolean) RETURNS TABLE("CFAM_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Custom_Fields_Activity_Master" ("CustomField_ID", "AM_ID", "IsEditAction")
    VALUES ("InsertCustom_Fields_Activity_MasterByID"."CustomField_ID", "InsertCustom_Fields_Activity_MasterByID"."AM_ID", "InsertCustom_Fields_Activity_MasterByID"."IsEditAction")
    RETURNING "Custom_Fields_Activity_Master"."CFAM_ID"
$$;

CREATE FUNCTION "UpdateCustom_Fields_Activity_MasterByID"("KeyVal" integer, "CustomField_ID" integer, "AM_ID" integer, "IsEditAction" boolean, "OKeyVal" integer, "OCustomField_ID" integer, "OAM_ID" integer, "OIsEditAction" boolean) RETURNS TABLE("CFAM_ID" integer) LANGUAGE sql AS $$
    UPDATE "Custom_Fields_Activity_Master" SET "CustomField_ID" = "UpdateCustom_Fields_Activity_MasterByID"."CustomField_ID", "AM_ID" = "UpdateCustom_Fields_Activity_MasterByID"."AM_ID", "IsEditAction" = "UpdateCustom_Fields_Activity_MasterByID"."IsEditAction"
    WHERE "Custom_Fields_Activity_Master"."CFAM_ID" = "UpdateCustom_Fields_Activity_MasterByID"."OKeyVal"
    RETURNING "Custom_Fields_Activity_Master"."CFAM_ID"
$$;

CREATE FUNCTION "DeleteCustom_Fields_Activity_MasterByID"("KeyVal" integer) RETURNS TABLE("CFAM_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Custom_Fields_Activity_Master" WHERE "Custom_Fields_Activity_Master"."CFAM_ID" = "DeleteCustom_Fields_Activity_MasterByID"."KeyVal"
    RETURNING "Custom_Fields_Activity_Master"."CFAM_ID"
$$;

CREATE FUNCTION "SelectDocumentByID"("KeyVal" integer) RETURNS SETOF "Document" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Document" WHERE "Document_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertDocumentByID"("KeyVal" integer, "Filename" text, "Description" text, "URI" text, "GM_ID" integer, "IsLocked" boolean, "LockUser_ID" integer, "LockDate" timestamp, "User_ID" integer, "CreateDate" timestamp, "DateLastModified" timestamp) RETURNS TABLE("Document_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Document" ("Filename", "Description", "URI", "GM_ID", "IsLocked", "LockUser_ID", "LockDate", "User_ID", "CreateDate", "DateLastModified")
    VALUES ("InsertDocumentByID"."Filename", "InsertDocumentByID"."Description", "InsertDocumentByID"."URI", "InsertDocumentByID"."GM_ID", "InsertDocumentByID"."IsLocked", "InsertDocumentByID"."LockUser_ID", "InsertDocumentByID"."LockDate", "InsertDocumentByID"."User_ID", "InsertDocumentByID"."CreateDate", "InsertDocumentByID"."DateLastModified")
    RETURNING "Document"."Document_ID"
$$;

CREATE FUNCTION "UpdateDocumentByID"("KeyVal" integer, "Filename" text, "Description" text, "URI" text, "GM_ID" integer, "IsLocked" boolean, "LockUser_ID" integer, "LockDate" timestamp, "User_ID" integer, "CreateDate" timestamp, "DateLastModified" timestamp, "OKeyVal" integer, "OFilename" text, "ODescription" text, "OURI" text, "OGM_ID" integer, "OIsLocked" boolean, "OLockUser_ID" integer, "OLockDate" timestamp, "OUser_ID" integer, "OCreateDate" timestamp, "ODateLastModified" timestamp) RETURNS TABLE("Document_ID" integer) LANGUAGE sql AS $$
    UPDATE "Document" SET "Filename" = "UpdateDocumentByID"."Filename", "Description" = "UpdateDocumentByID"."Description", "URI" = "UpdateDocumentByID"."URI", "GM_ID" = "UpdateDocumentByID"."GM_ID", "IsLocked" = "UpdateDocumentByID"."IsLocked", "LockUser_ID" = "UpdateDocumentByID"."LockUser_ID", "LockDate" = "UpdateDocumentByID"."LockDate", "User_ID" = "UpdateDocumentByID"."User_ID", "CreateDate" = "UpdateDocumentByID"."CreateDate", "DateLastModified" = "UpdateDocumentByID"."DateLastModified"
    WHERE "Document"."Document_ID" = "UpdateDocumentByID"."OKeyVal"
    RETURNING "Document"."Document_ID"
$$;

CREATE FUNCTION "DeleteDocumentByID"("KeyVal" integer) RETURNS TABLE("Document_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Document" WHERE "Document"."Document_ID" = "DeleteDocumentByID"."KeyVal"
    RETURNING "Document"."Document_ID"
$$;

CREATE FUNCTION "SelectDocument_EditorsByID"("KeyVal" integer) RETURNS SETOF "Document_Editors" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Document_Editors" WHERE "DocEdit_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertDocument_EditorsByID"("KeyVal" integer, "EditorDesc" text, "EditorCode" text) RETURNS TABLE("DocEdit_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Document_Editors" ("EditorDesc", "EditorCode")
    VALUES ("InsertDocument_EditorsByID"."EditorDesc", "InsertDocument_EditorsByID"."EditorCode")
    RETURNING "Document_Editors"."DocEdit_ID"
$$;

CREATE FUNCTION "UpdateDocument_EditorsByID"("KeyVal" integer, "EditorDesc" text, "EditorCode" text, "OKeyVal" integer, "OEditorDesc" text, "OEditorCode" text) RETURNS TABLE("DocEdit_ID" integer) LANGUAGE sql AS $$
    UPDATE "Document_Editors" SET "EditorDesc" = "UpdateDocument_EditorsByID"."EditorDesc", "EditorCode" = "UpdateDocument_EditorsByID"."EditorCode"
    WHERE "Document_Editors"."DocEdit_ID" = "UpdateDocument_EditorsByID"."OKeyVal"
    RETURNING "Document_Editors"."DocEdit_ID"
$$;

CREATE FUNCTION "DeleteDocument_EditorsByID"("KeyVal" integer) RETURNS TABLE("DocEdit_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Document_Editors" WHERE "Document_Editors"."DocEdit_ID" = "DeleteDocument_EditorsByID"."KeyVal"
    RETURNING "Document_Editors"."DocEdit_ID"
$$;

CREATE FUNCTION "SelectDocument_GroupsByID"("KeyVal" integer) RETURNS SETOF "Document_Groups" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Document_Groups" WHERE "DocGroup_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertDocument_GroupsByID"("KeyVal" integer, "GroupDesc" text, "GroupType" text) RETURNS TABLE("DocGroup_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Document_Groups" ("GroupDesc", "GroupType")
    VALUES ("InsertDocument_GroupsByID"."GroupDesc", "InsertDocument_GroupsByID"."GroupType")
    RETURNING "Document_Groups"."DocGroup_ID"
$$;

CREATE FUNCTION "UpdateDocument_GroupsByID"("KeyVal" integer, "GroupDesc" text, "GroupType" text, "OKeyVal" integer, "OGroupDesc" text, "OGroupType" text) RETURNS TABLE("DocGroup_ID" integer) LANGUAGE sql AS $$
    UPDATE "Document_Groups" SET "GroupDesc" = "UpdateDocument_GroupsByID"."GroupDesc", "GroupType" = "UpdateDocument_GroupsByID"."GroupType"
    WHERE "Document_Groups"."DocGroup_ID" = "UpdateDocument_GroupsByID"."OKeyVal"
    RETURNING "Document_Groups"."DocGroup_ID"
$$;

CREATE FUNCTION "DeleteDocument_GroupsByID"("KeyVal" integer) RETURNS TABLE("DocGroup_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Document_Groups" WHERE "Document_Groups"."DocGroup_ID" = "DeleteDocument_GroupsByID"."KeyVal"
    RETURNING "Document_Groups"."DocGroup_ID"
$$;

CREATE FUNCTION "SelectDocument_OutputByID"("KeyVal" integer) RETURNS SETOF "Document_Output" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Document_Output" WHERE "DO_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertDocument_OutputByID"("KeyVal" integer, "DO_Code" text, "DO_Description" text) RETURNS TABLE("DO_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Document_Output" ("DO_Code", "DO_Description")
    VALUES ("InsertDocument_OutputByID"."DO_Code", "InsertDocument_OutputByID"."DO_Description")
    RETURNING "Document_Output"."DO_ID"
$$;

CREATE FUNCTION "UpdateDocument_OutputByID"("KeyVal" integer, "DO_Code" text, "DO_Description" text, "OKeyVal" integer, "ODO_Code" text, "ODO_Description" text) RETURNS TABLE("DO_ID" integer) LANGUAGE sql AS $$
    UPDATE "Document_Output" SET "DO_Code" = "UpdateDocument_OutputByID"."DO_Code", "DO_Description" = "UpdateDocument_OutputByID"."DO_Description"
    WHERE "Document_Output"."DO_ID" = "UpdateDocument_OutputByID"."OKeyVal"
    RETURNING "Document_Output"."DO_ID"
$$;

CREATE FUNCTION "DeleteDocument_OutputByID"("KeyVal" integer) RETURNS TABLE("DO_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Document_Output" WHERE "Document_Output"."DO_ID" = "DeleteDocument_OutputByID"."KeyVal"
    RETURNING "Document_Output"."DO_ID"
$$;

CREATE FUNCTION "SelectDocument_QueueByID"("KeyVal" integer) RETURNS SETOF "Document_Queue" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Document_Queue" WHERE "DocQueue_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertDocument_QueueByID"("KeyVal" integer, "WI_ID" integer, "Template_ID" integer, "ActivityUniqueID" text, "Priority" integer, "Status" text, "DocQueueObject" bytea, "User_ID" integer, "CreateDate" timestamp, "DateLastModified" timestamp) RETURNS TABLE("DocQueue_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Document_Queue" ("WI_ID", "Template_ID", "ActivityUniqueID", "Priority", "Status", "DocQueueObject", "User_ID", "CreateDate", "DateLastModified")
    VALUES ("InsertDocument_QueueByID"."WI_ID", "InsertDocument_QueueByID"."Template_ID", "InsertDocument_QueueByID"."ActivityUniqueID", "InsertDocument_QueueByID"."Priority", "InsertDocument_QueueByID"."Status", "InsertDocument_QueueByID"."DocQueueObject", "InsertDocument_QueueByID"."User_ID", "InsertDocument_QueueByID"."CreateDate", "InsertDocument_QueueByID"."DateLastModified")
    RETURNING "Document_Queue"."DocQueue_ID"
$$;

CREATE FUNCTION "UpdateDocument_QueueByID"("KeyVal" integer, "WI_ID" integer, "Template_ID" integer, "ActivityUniqueID" text, "Priority" integer, "Status" text, "DocQueueObject" bytea, "User_ID" integer, "CreateDate" timestamp, "DateLastModified" timestamp, "OKeyVal" integer, "OWI_ID" integer, "OTemplate_ID" integer, "OActivityUniqueID" text, "OPriority" integer, "OStatus" text, "ODocQueueObject" bytea, "OUser_ID" integer, "OCreateDate" timestamp, "ODateLastModified" timestamp) RETURNS TABLE("DocQueue_ID" integer) LANGUAGE sql AS $$
    UPDATE "Document_Queue" SET "WI_ID" = "UpdateDocument_QueueByID"."WI_ID", "Template_ID" = "UpdateDocument_QueueByID"."Template_ID", "ActivityUniqueID" = "UpdateDocument_QueueByID"."ActivityUniqueID", "Priority" = "UpdateDocument_QueueByID"."Priority", "Status" = "UpdateDocument_QueueByID"."Status", "DocQueueObject" = "UpdateDocument_QueueByID"."DocQueueObject", "User_ID" = "UpdateDocument_QueueByID"."User_ID", "CreateDate" = "UpdateDocument_QueueByID"."CreateDate", "DateLastModified" = "UpdateDocument_QueueByID"."DateLastModified"
    WHERE "Document_Queue"."DocQueue_ID" = "UpdateDocument_QueueByID"."OKeyVal"
    RETURNING "Document_Queue"."DocQueue_ID"
$$;

CREATE FUNCTION "DeleteDocument_QueueByID"("KeyVal" integer) RETURNS TABLE("DocQueue_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Document_Queue" WHERE "Document_Queue"."DocQueue_ID" = "DeleteDocument_QueueByID"."KeyVal"
    RETURNING "Document_Queue"."DocQueue_ID"
$$;

CREATE FUNCTION "SelectFilterColumnsByID"("KeyVal" integer) RETURNS SETOF "FilterColumns" LANGUAGE sql STABLE AS $$
    SELECT * FROM "FilterColumns" WHERE "FilterColumn_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertFilterColumnsByID"("KeyVal" integer, "ColName" text, "ColDesc" text, "DisplayMember" text) RETURNS TABLE("FilterColumn_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "FilterColumns" ("ColName", "ColDesc", "DisplayMember")
    VALUES ("InsertFilterColumnsByID"."ColName", "InsertFilterColumnsByID"."ColDesc", "InsertFilterColumnsByID"."DisplayMember")
    RETURNING "FilterColumns"."FilterColumn_ID"
$$;

CREATE FUNCTION "UpdateFilterColumnsByID"("KeyVal" integer, "ColName" text, "ColDesc" text, "DisplayMember" text, "OKeyVal" integer, "OColName" text, "OColDesc" text, "ODisplayMember" text) RETURNS TABLE("FilterColumn_ID" integer) LANGUAGE sql AS $$
    UPDATE "FilterColumns" SET "ColName" = "UpdateFilterColumnsByID"."ColName", "ColDesc" = "UpdateFilterColumnsByID"."ColDesc", "DisplayMember" = "UpdateFilterColumnsByID"."DisplayMember"
    WHERE "FilterColumns"."FilterColumn_ID" = "UpdateFilterColumnsByID"."OKeyVal"
    RETURNING "FilterColumns"."FilterColumn_ID"
$$;

CREATE FUNCTION "DeleteFilterColumnsByID"("KeyVal" integer) RETURNS TABLE("FilterColumn_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "FilterColumns" WHERE "FilterColumns"."FilterColumn_ID" = "DeleteFilterColumnsByID"."KeyVal"
    RETURNING "FilterColumns"."FilterColumn_ID"
$$;

CREATE FUNCTION "SelectGenderByID"("KeyVal" integer) RETURNS SETOF "Gender" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Gender" WHERE "Gender_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertGenderByID"("KeyVal" integer, "GenderDesc" text) RETURNS TABLE("Gender_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Gender" ("GenderDesc")
    VALUES ("InsertGenderByID"."GenderDesc")
    RETURNING "Gender"."Gender_ID"
$$;

CREATE FUNCTION "UpdateGenderByID"("KeyVal" integer, "GenderDesc" text, "OKeyVal" integer, "OGenderDesc" text) RETURNS TABLE("Gender_ID" integer) LANGUAGE sql AS $$
    UPDATE "Gender" SET "GenderDesc" = "UpdateGenderByID"."GenderDesc"
    WHERE "Gender"."Gender_ID" = "UpdateGenderByID"."OKeyVal"
    RETURNING "Gender"."Gender_ID"
$$;

CREATE FUNCTION "DeleteGenderByID"("KeyVal" integer) RETURNS TABLE("Gender_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Gender" WHERE "Gender"."Gender_ID" = "DeleteGenderByID"."KeyVal"
    RETURNING "Gender"."Gender_ID"
$$;

CREATE FUNCTION "SelectGlobal_BindingsByID"("KeyVal" integer) RETURNS SETOF "Global_Bindings" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Global_Bindings" WHERE "GBinding_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertGlobal_BindingsByID"("KeyVal" integer, "BindingDescription" text, "BindingProperty" text, "BindingDependancy_ID" integer, "LocalPropertyPath" text, "LinkedPropertyPath" text, "IsExternal" boolean) RETURNS TABLE("GBinding_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Global_Bindings" ("BindingDescription", "BindingProperty", "BindingDependancy_ID", "LocalPropertyPath", "LinkedPropertyPath", "IsExternal")
    VALUES ("InsertGlobal_BindingsByID"."BindingDescription", "InsertGlobal_BindingsByID"."BindingProperty", "InsertGlobal_BindingsByID"."BindingDependancy_ID", "InsertGlobal_BindingsByID"."LocalPropertyPath", "InsertGlobal_BindingsByID"."LinkedPropertyPath", "InsertGlobal_BindingsByID"."IsExternal")
    RETURNING "Global_Bindings"."GBinding_ID"
$$;

CREATE FUNCTION "UpdateGlobal_BindingsByID"("KeyVal" integer, "BindingDescription" text, "BindingProperty" text, "BindingDependancy_ID" integer, "LocalPropertyPath" text, "LinkedPropertyPath" text, "IsExternal" boolean, "OKeyVal" integer, "OBindingDescription" text, "OBindingProperty" text, "OBindingDependancy_ID" integer, "OLocalPropertyPath" text, "OLinkedPropertyPath" text, "OIsExternal" boolean) RETURNS TABLE("GBinding_ID" integer) LANGUAGE sql AS $$
    UPDATE "Global_Bindings" SET "BindingDescription" = "UpdateGlobal_BindingsByID"."BindingDescription", "BindingProperty" = "UpdateGlobal_BindingsByID"."BindingProperty", "BindingDependancy_ID" = "UpdateGlobal_BindingsByID"."BindingDependancy_ID", "LocalPropertyPath" = "UpdateGlobal_BindingsByID"."LocalPropertyPath", "LinkedPropertyPath" = "UpdateGlobal_BindingsByID"."LinkedPropertyPath", "IsExternal" = "UpdateGlobal_BindingsByID"."IsExternal"
    WHERE "Global_Bindings"."GBinding_ID" = "UpdateGlobal_BindingsByID"."OKeyVal"
    RETURNING "Global_Bindings"."GBinding_ID"
$$;

CREATE FUNCTION "DeleteGlobal_BindingsByID"("KeyVal" integer) RETURNS TABLE("GBinding_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Global_Bindings" WHERE "Global_Bindings"."GBinding_ID" = "DeleteGlobal_BindingsByID"."KeyVal"
    RETURNING "Global_Bindings"."GBinding_ID"
$$;

CREATE FUNCTION "SelectGroup_MasterByID"("KeyVal" integer) RETURNS SETOF "Group_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Group_Master" WHERE "GM_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertGroup_MasterByID"("KeyVal" integer, "GroupDesc" text, "IsActive" boolean) RETURNS TABLE("GM_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Group_Master" ("GroupDesc", "IsActive")
    VALUES ("InsertGroup_MasterByID"."GroupDesc", "InsertGroup_MasterByID"."IsActive")
    RETURNING "Group_Master"."GM_ID"
$$;

CREATE FUNCTION "UpdateGroup_MasterByID"("KeyVal" integer, "GroupDesc" text, "IsActive" boolean, "OKeyVal" integer, "OGroupDesc" text, "OIsActive" boolean) RETURNS TABLE("GM_ID" integer) LANGUAGE sql AS $$
    UPDATE "Group_Master" SET "GroupDesc" = "UpdateGroup_MasterByID"."GroupDesc", "IsActive" = "UpdateGroup_MasterByID"."IsActive"
    WHERE "Group_Master"."GM_ID" = "UpdateGroup_MasterByID"."OKeyVal"
    RETURNING "Group_Master"."GM_ID"
$$;

CREATE FUNCTION "DeleteGroup_MasterByID"("KeyVal" integer) RETURNS TABLE("GM_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Group_Master" WHERE "Group_Master"."GM_ID" = "DeleteGroup_MasterByID"."KeyVal"
    RETURNING "Group_Master"."GM_ID"
$$;

CREATE FUNCTION "SelectGroup_UserByID"("KeyVal" integer) RETURNS SETOF "Group_User" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Group_User" WHERE "GU_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertGroup_UserByID"("KeyVal" integer, "GM_ID" integer, "Staff_User_ID" integer, "PL_ID" integer, "Percentage" numeric) RETURNS TABLE("GU_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Group_User" ("GM_ID", "Staff_User_ID", "PL_ID", "Percentage")
    VALUES ("InsertGroup_UserByID"."GM_ID", "InsertGroup_UserByID"."Staff_User_ID", "InsertGroup_UserByID"."PL_ID", "InsertGroup_UserByID"."Percentage")
    RETURNING "Group_User"."GU_ID"
$$;

CREATE FUNCTION "UpdateGroup_UserByID"("KeyVal" integer, "GM_ID" integer, "Staff_User_ID" integer, "PL_ID" integer, "Percentage" numeric, "OKeyVal" integer, "OGM_ID" integer, "OStaff_User_ID" integer, "OPL_ID" integer, "OPercentage" numeric) RETURNS TABLE("GU_ID" integer) LANGUAGE sql AS $$
    UPDATE "Group_User" SET "GM_ID" = "UpdateGroup_UserByID"."GM_ID", "Staff_User_ID" = "UpdateGroup_UserByID"."Staff_User_ID", "PL_ID" = "UpdateGroup_UserByID"."PL_ID", "Percentage" = "UpdateGroup_UserByID"."Percentage"
    WHERE "Group_User"."GU_ID" = "UpdateGroup_UserByID"."OKeyVal"
    RETURNING "Group_User"."GU_ID"
$$;

CREATE FUNCTION "DeleteGroup_UserByID"("KeyVal" integer) RETURNS TABLE("GU_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Group_User" WHERE "Group_User"."GU_ID" = "DeleteGroup_UserByID"."KeyVal"
    RETURNING "Group_User"."GU_ID"
$$;

CREATE FUNCTION "SelectLogByID"("KeyVal" integer) RETURNS SETOF "Log" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Log" WHERE "Log_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertLogByID"("KeyVal" integer, "LogMessage" text, "StackTrace" text, "ModuleName" text, "MethodName" text, "AppState" text, "User_ID" integer, "workQVersion" text, "CreateDate" timestamp) RETURNS TABLE("Log_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Log" ("LogMessage", "StackTrace", "ModuleName", "MethodName", "AppState", "User_ID", "workQVersion", "CreateDate")
    VALUES ("InsertLogByID"."LogMessage", "InsertLogByID"."StackTrace", "InsertLogByID"."ModuleName", "InsertLogByID"."MethodName", "InsertLogByID"."AppState", "InsertLogByID"."User_ID", "InsertLogByID"."workQVersion", "InsertLogByID"."CreateDate")
    RETURNING "Log"."Log_ID"
$$;

CREATE FUNCTION "UpdateLogByID"("KeyVal" integer, "LogMessage" text, "StackTrace" text, "ModuleName" text, "MethodName" text, "AppState" text, "User_ID" integer, "workQVersion" text, "CreateDate" timestamp, "OKeyVal" integer, "OLogMessage" text, "OStackTrace" text, "OModuleName" text, "OMethodName" text, "OAppState" text, "OUser_ID" integer, "OworkQVersion" text, "OCreateDate" timestamp) RETURNS TABLE("Log_ID" integer) LANGUAGE sql AS $$
    UPDATE "Log" SET "LogMessage" = "UpdateLogByID"."LogMessage", "StackTrace" = "UpdateLogByID"."StackTrace", "ModuleName" = "UpdateLogByID"."ModuleName", "MethodName" = "UpdateLogByID"."MethodName", "AppState" = "UpdateLogByID"."AppState", "User_ID" = "UpdateLogByID"."User_ID", "workQVersion" = "UpdateLogByID"."workQVersion", "CreateDate" = "UpdateLogByID"."CreateDate"
    WHERE "Log"."Log_ID" = "UpdateLogByID"."OKeyVal"
    RETURNING "Log"."Log_ID"
$$;

CREATE FUNCTION "DeleteLogByID"("KeyVal" integer) RETURNS TABLE("Log_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Log" WHERE "Log"."Log_ID" = "DeleteLogByID"."KeyVal"
    RETURNING "Log"."Log_ID"
$$;

CREATE FUNCTION "SelectNote_MasterByID"("KeyVal" integer) RETURNS SETOF "Note_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Note_Master" WHERE "NM_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertNote_MasterByID"("KeyVal" integer, "NoteText" text, "Cul_ID" integer, "Contact_ID" integer, "Client_ID" integer, "OwnerUser_ID" integer, "Business_ID" integer, "TaskMast_ID" integer, "User_ID" integer, "CreateDate" timestamp) RETURNS TABLE("NM_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Note_Master" ("NoteText", "Cul_ID", "Contact_ID", "Client_ID", "OwnerUser_ID", "Business_ID", "TaskMast_ID", "User_ID", "CreateDate")
    VALUES ("InsertNote_MasterByID"."NoteText", "InsertNote_MasterByID"."Cul_ID", "InsertNote_MasterByID"."Contact_ID", "InsertNote_MasterByID"."Client_ID", "InsertNote_MasterByID"."OwnerUser_ID", "InsertNote_MasterByID"."Business_ID", "InsertNote_MasterByID"."TaskMast_ID", "InsertNote_MasterByID"."User_ID", "InsertNote_MasterByID"."CreateDate")
    RETURNING "Note_Master"."NM_ID"
$$;

CREATE FUNCTION "UpdateNote_MasterByID"("KeyVal" integer, "NoteText" text, "Cul_ID" integer, "Contact_ID" integer, "Client_ID" integer, "OwnerUser_ID" integer, "Business_ID" integer, "TaskMast_ID" integer, "User_ID" integer, "CreateDate" timestamp, "OKeyVal" integer, "ONoteText" text, "OCul_ID" integer, "OContact_ID" integer, "OClient_ID" integer, "OOwnerUser_ID" integer, "OBusiness_ID" integer, "OTaskMast_ID" integer, "OUser_ID" integer, "OCreateDate" timestamp) RETURNS TABLE("NM_ID" integer) LANGUAGE sql AS $$
    UPDATE "Note_Master" SET "NoteText" = "UpdateNote_MasterByID"."NoteText", "Cul_ID" = "UpdateNote_MasterByID"."Cul_ID", "Contact_ID" = "UpdateNote_MasterByID"."Contact_ID", "Client_ID" = "UpdateNote_MasterByID"."Client_ID", "OwnerUser_ID" = "UpdateNote_MasterByID"."OwnerUser_ID", "Business_ID" = "UpdateNote_MasterByID"."Business_ID", "TaskMast_ID" = "UpdateNote_MasterByID"."TaskMast_ID", "User_ID" = "UpdateNote_MasterByID"."User_ID", "CreateDate" = "UpdateNote_MasterByID"."CreateDate"
    WHERE "Note_Master"."NM_ID" = "UpdateNote_MasterByID"."OKeyVal"
    RETURNING "Note_Master"."NM_ID"
$$;

CREATE FUNCTION "DeleteNote_MasterByID"("KeyVal" integer) RETURNS TABLE("NM_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Note_Master" WHERE "Note_Master"."NM_ID" = "DeleteNote_MasterByID"."KeyVal"
    RETURNING "Note_Master"."NM_ID"
$$;

CREATE FUNCTION "SelectObject_TagByID"("KeyVal" integer) RETURNS SETOF "Object_Tag" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Object_Tag" WHERE "OT_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertObject_TagByID"("KeyVal" integer, "GBinding_ID" integer, "OwnerObject_ID" integer, "Tag_ID" integer) RETURNS TABLE("OT_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Object_Tag" ("GBinding_ID", "OwnerObject_ID", "Tag_ID")
    VALUES ("InsertObject_TagByID"."GBinding_ID", "InsertObject_TagByID"."OwnerObject_ID", "InsertObject_TagByID"."Tag_ID")
    RETURNING "Object_Tag"."OT_ID"
$$;

CREATE FUNCTION "UpdateObject_TagByID"("KeyVal" integer, "GBinding_ID" integer, "OwnerObject_ID" integer, "Tag_ID" integer, "OKeyVal" integer, "OGBinding_ID" integer, "OOwnerObject_ID" integer, "OTag_ID" integer) RETURNS TABLE("OT_ID" integer) LANGUAGE sql AS $$
    UPDATE "Object_Tag" SET "GBinding_ID" = "UpdateObject_TagByID"."GBinding_ID", "OwnerObject_ID" = "UpdateObject_TagByID"."OwnerObject_ID", "Tag_ID" = "UpdateObject_TagByID"."Tag_ID"
    WHERE "Object_Tag"."OT_ID" = "UpdateObject_TagByID"."OKeyVal"
    RETURNING "Object_Tag"."OT_ID"
$$;

CREATE FUNCTION "DeleteObject_TagByID"("KeyVal" integer) RETURNS TABLE("OT_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Object_Tag" WHERE "Object_Tag"."OT_ID" = "DeleteObject_TagByID"."KeyVal"
    RETURNING "Object_Tag"."OT_ID"
$$;

CREATE FUNCTION "SelectOutcome_MasterByID"("KeyVal" integer) RETURNS SETOF "Outcome_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Outcome_Master" WHERE "OM_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertOutcome_MasterByID"("KeyVal" integer, "OutcomeCode" text, "OutcomeDescription" text) RETURNS TABLE("OM_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Outcome_Master" ("OutcomeCode", "OutcomeDescription")
    VALUES ("InsertOutcome_MasterByID"."OutcomeCode", "InsertOutcome_MasterByID"."OutcomeDescription")
    RETURNING "Outcome_Master"."OM_ID"
$$;

CREATE FUNCTION "UpdateOutcome_MasterByID"("KeyVal" integer, "OutcomeCode" text, "OutcomeDescription" text, "OKeyVal" integer, "OOutcomeCode" text, "OOutcomeDescription" text) RETURNS TABLE("OM_ID" integer) LANGUAGE sql AS $$
    UPDATE "Outcome_Master" SET "OutcomeCode" = "UpdateOutcome_MasterByID"."OutcomeCode", "OutcomeDescription" = "UpdateOutcome_MasterByID"."OutcomeDescription"
    WHERE "Outcome_Master"."OM_ID" = "UpdateOutcome_MasterByID"."OKeyVal"
    RETURNING "Outcome_Master"."OM_ID"
$$;

CREATE FUNCTION "DeleteOutcome_MasterByID"("KeyVal" integer) RETURNS TABLE("OM_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Outcome_Master" WHERE "Outcome_Master"."OM_ID" = "DeleteOutcome_MasterByID"."KeyVal"
    RETURNING "Outcome_Master"."OM_ID"
$$;

CREATE FUNCTION "SelectPermission_LevelByID"("KeyVal" integer) RETURNS SETOF "Permission_Level" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Permission_Level" WHERE "PL_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertPermission_LevelByID"("KeyVal" integer, "PermCode" smallint, "PermDesc" text) RETURNS TABLE("PL_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Permission_Level" ("PermCode", "PermDesc")
    VALUES ("InsertPermission_LevelByID"."PermCode", "InsertPermission_LevelByID"."PermDesc")
    RETURNING "Permission_Level"."PL_ID"
$$;

CREATE FUNCTION "UpdatePermission_LevelByID"("KeyVal" integer, "PermCode" smallint, "PermDesc" text, "OKeyVal" integer, "OPermCode" smallint, "OPermDesc" text) RETURNS TABLE("PL_ID" integer) LANGUAGE sql AS $$
    UPDATE "Permission_Level" SET "PermCode" = "UpdatePermission_LevelByID"."PermCode", "PermDesc" = "UpdatePermission_LevelByID"."PermDesc"
    WHERE "Permission_Level"."PL_ID" = "UpdatePermission_LevelByID"."OKeyVal"
    RETURNING "Permission_Level"."PL_ID"
$$;

CREATE FUNCTION "DeletePermission_LevelByID"("KeyVal" integer) RETURNS TABLE("PL_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Permission_Level" WHERE "Permission_Level"."PL_ID" = "DeletePermission_LevelByID"."KeyVal"
    RETURNING "Permission_Level"."PL_ID"
$$;

CREATE FUNCTION "SelectPriorityByID"("KeyVal" integer) RETURNS SETOF "Priority" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Priority" WHERE "Priority_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertPriorityByID"("KeyVal" integer, "PriorityCode" text, "PriorityDesc" text) RETURNS TABLE("Priority_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Priority" ("PriorityCode", "PriorityDesc")
    VALUES ("InsertPriorityByID"."PriorityCode", "InsertPriorityByID"."PriorityDesc")
    RETURNING "Priority"."Priority_ID"
$$;

CREATE FUNCTION "UpdatePriorityByID"("KeyVal" integer, "PriorityCode" text, "PriorityDesc" text, "OKeyVal" integer, "OPriorityCode" text, "OPriorityDesc" text) RETURNS TABLE("Priority_ID" integer) LANGUAGE sql AS $$
    UPDATE "Priority" SET "PriorityCode" = "UpdatePriorityByID"."PriorityCode", "PriorityDesc" = "UpdatePriorityByID"."PriorityDesc"
    WHERE "Priority"."Priority_ID" = "UpdatePriorityByID"."OKeyVal"
    RETURNING "Priority"."Priority_ID"
$$;

CREATE FUNCTION "DeletePriorityByID"("KeyVal" integer) RETURNS TABLE("Priority_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Priority" WHERE "Priority"."Priority_ID" = "DeletePriorityByID"."KeyVal"
    RETURNING "Priority"."Priority_ID"
$$;

CREATE FUNCTION "SelectProject_CategoryByID"("KeyVal" integer) RETURNS SETOF "Project_Category" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Project_Category" WHERE "PC_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertProject_CategoryByID"("KeyVal" integer, "CategoryCode" integer, "CategoryDescription" text) RETURNS TABLE("PC_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Project_Category" ("CategoryCode", "CategoryDescription")
    VALUES ("InsertProject_CategoryByID"."CategoryCode", "InsertProject_CategoryByID"."CategoryDescription")
    RETURNING "Project_Category"."PC_ID"
$$;

CREATE FUNCTION "UpdateProject_CategoryByID"("KeyVal" integer, "CategoryCode" integer, "CategoryDescription" text, "OKeyVal" integer, "OCategoryCode" integer, "OCategoryDescription" text) RETURNS TABLE("PC_ID" integer) LANGUAGE sql AS $$
    UPDATE "Project_Category" SET "CategoryCode" = "UpdateProject_CategoryByID"."CategoryCode", "CategoryDescription" = "UpdateProject_CategoryByID"."CategoryDescription"
    WHERE "Project_Category"."PC_ID" = "UpdateProject_CategoryByID"."OKeyVal"
    RETURNING "Project_Category"."PC_ID"
$$;

CREATE FUNCTION "DeleteProject_CategoryByID"("KeyVal" integer) RETURNS TABLE("PC_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Project_Category" WHERE "Project_Category"."PC_ID" = "DeleteProject_CategoryByID"."KeyVal"
    RETURNING "Project_Category"."PC_ID"
$$;

CREATE FUNCTION "SelectProject_MasterByID"("KeyVal" integer) RETURNS SETOF "Project_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Project_Master" WHERE "PM_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertProject_MasterByID"("KeyVal" integer, "PC_ID" integer, "ProjectName" text, "FixedRate" numeric, "FixedHours" numeric, "Business_ID" integer, "CreateDate" timestamp, "User_ID" integer) RETURNS TABLE("PM_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Project_Master" ("PC_ID", "ProjectName", "FixedRate", "FixedHours", "Business_ID", "CreateDate", "User_ID")
    VALUES ("InsertProject_MasterByID"."PC_ID", "InsertProject_MasterByID"."ProjectName", "InsertProject_MasterByID"."FixedRate", "InsertProject_MasterByID"."FixedHours", "InsertProject_MasterByID"."Business_ID", "InsertProject_MasterByID"."CreateDate", "InsertProject_MasterByID"."User_ID")
    RETURNING "Project_Master"."PM_ID"
$$;

CREATE FUNCTION "UpdateProject_MasterByID"("KeyVal" integer, "PC_ID" integer, "ProjectName" text, "FixedRate" numeric, "FixedHours" numeric, "Business_ID" integer, "CreateDate" timestamp, "User_ID" integer, "OKeyVal" integer, "OPC_ID" integer, "OProjectName" text, "OFixedRate" numeric, "OFixedHours" numeric, "OBusiness_ID" integer, "OCreateDate" timestamp, "OUser_ID" integer) RETURNS TABLE("PM_ID" integer) LANGUAGE sql AS $$
    UPDATE "Project_Master" SET "PC_ID" = "UpdateProject_MasterByID"."PC_ID", "ProjectName" = "UpdateProject_MasterByID"."ProjectName", "FixedRate" = "UpdateProject_MasterByID"."FixedRate", "FixedHours" = "UpdateProject_MasterByID"."FixedHours", "Business_ID" = "UpdateProject_MasterByID"."Business_ID", "CreateDate" = "UpdateProject_MasterByID"."CreateDate", "User_ID" = "UpdateProject_MasterByID"."User_ID"
    WHERE "Project_Master"."PM_ID" = "UpdateProject_MasterByID"."OKeyVal"
    RETURNING "Project_Master"."PM_ID"
$$;

CREATE FUNCTION "DeleteProject_MasterByID"("KeyVal" integer) RETURNS TABLE("PM_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Project_Master" WHERE "Project_Master"."PM_ID" = "DeleteProject_MasterByID"."KeyVal"
    RETURNING "Project_Master"."PM_ID"
$$;

CREATE FUNCTION "SelectContact_MethodsByID"("KeyVal" integer) RETURNS SETOF "Contact_Methods" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Contact_Methods" WHERE "PrefContact_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertContact_MethodsByID"("KeyVal" integer, "MethodCode" text, "MethodDesc" text) RETURNS TABLE("PrefContact_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Contact_Methods" ("MethodCode", "MethodDesc")
    VALUES ("InsertContact_MethodsByID"."MethodCode", "InsertContact_MethodsByID"."MethodDesc")
    RETURNING "Contact_Methods"."PrefContact_ID"
$$;

CREATE FUNCTION "UpdateContact_MethodsByID"("KeyVal" integer, "MethodCode" text, "MethodDesc" text, "OKeyVal" integer, "OMethodCode" text, "OMethodDesc" text) RETURNS TABLE("PrefContact_ID" integer) LANGUAGE sql AS $$
    UPDATE "Contact_Methods" SET "MethodCode" = "UpdateContact_MethodsByID"."MethodCode", "MethodDesc" = "UpdateContact_MethodsByID"."MethodDesc"
    WHERE "Contact_Methods"."PrefContact_ID" = "UpdateContact_MethodsByID"."OKeyVal"
    RETURNING "Contact_Methods"."PrefContact_ID"
$$;

CREATE FUNCTION "DeleteContact_MethodsByID"("KeyVal" integer) RETURNS TABLE("PrefContact_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Contact_Methods" WHERE "Contact_Methods"."PrefContact_ID" = "DeleteContact_MethodsByID"."KeyVal"
    RETURNING "Contact_Methods"."PrefContact_ID"
$$;

CREATE FUNCTION "SelectActivity_MasterByID"("KeyVal" integer) RETURNS SETOF "Activity_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Activity_Master" WHERE "AM_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertActivity_MasterByID"("KeyVal" integer, "AC_Category_ID" integer, "ToolB_ID" integer, "ActivityDescription" text, "IsTasking" boolean, "ActivityDataType" text, "Properties" text, "BaselineEstimateMins" integer, "Status" smallint) RETURNS TABLE("AM_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Activity_Master" ("AC_Category_ID", "ToolB_ID", "ActivityDescription", "IsTasking", "ActivityDataType", "Properties", "BaselineEstimateMins", "Status")
    VALUES ("InsertActivity_MasterByID"."AC_Category_ID", "InsertActivity_MasterByID"."ToolB_ID", "InsertActivity_MasterByID"."ActivityDescription", "InsertActivity_MasterByID"."IsTasking", "InsertActivity_MasterByID"."ActivityDataType", "InsertActivity_MasterByID"."Properties", "InsertActivity_MasterByID"."BaselineEstimateMins", "InsertActivity_MasterByID"."Status")
    RETURNING "Activity_Master"."AM_ID"
$$;

CREATE FUNCTION "UpdateActivity_MasterByID"("KeyVal" integer, "AC_Category_ID" integer, "ToolB_ID" integer, "ActivityDescription" text, "IsTasking" boolean, "ActivityDataType" text, "Properties" text, "BaselineEstimateMins" integer, "Status" smallint, "OKeyVal" integer, "OAC_Category_ID" integer, "OToolB_ID" integer, "OActivityDescription" text, "OIsTasking" boolean, "OActivityDataType" text, "OProperties" text, "OBaselineEstimateMins" integer, "OStatus" smallint) RETURNS TABLE("AM_ID" integer) LANGUAGE sql AS $$
    UPDATE "Activity_Master" SET "AC_Category_ID" = "UpdateActivity_MasterByID"."AC_Category_ID", "ToolB_ID" = "UpdateActivity_MasterByID"."ToolB_ID", "ActivityDescription" = "UpdateActivity_MasterByID"."ActivityDescription", "IsTasking" = "UpdateActivity_MasterByID"."IsTasking", "ActivityDataType" = "UpdateActivity_MasterByID"."ActivityDataType", "Properties" = "UpdateActivity_MasterByID"."Properties", "BaselineEstimateMins" = "UpdateActivity_MasterByID"."BaselineEstimateMins", "Status" = "UpdateActivity_MasterByID"."Status"
    WHERE "Activity_Master"."AM_ID" = "UpdateActivity_MasterByID"."OKeyVal"
    RETURNING "Activity_Master"."AM_ID"
$$;

CREATE FUNCTION "DeleteActivity_MasterByID"("KeyVal" integer) RETURNS TABLE("AM_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Activity_Master" WHERE "Activity_Master"."AM_ID" = "DeleteActivity_MasterByID"."KeyVal"
    RETURNING "Activity_Master"."AM_ID"
$$;

CREATE FUNCTION "SelectActivity_OutcomeByID"("KeyVal" integer) RETURNS SETOF "Activity_Outcome" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Activity_Outcome" WHERE "AO_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertActivity_OutcomeByID"("KeyVal" integer, "AM_ID" integer, "OM_ID" integer, "Weight" smallint) RETURNS TABLE("AO_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Activity_Outcome" ("AM_ID", "OM_ID", "Weight")
    VALUES ("InsertActivity_OutcomeByID"."AM_ID", "InsertActivity_OutcomeByID"."OM_ID", "InsertActivity_OutcomeByID"."Weight")
    RETURNING "Activity_Outcome"."AO_ID"
$$;

CREATE FUNCTION "UpdateActivity_OutcomeByID"("KeyVal" integer, "AM_ID" integer, "OM_ID" integer, "Weight" smallint, "OKeyVal" integer, "OAM_ID" integer, "OOM_ID" integer, "OWeight" smallint) RETURNS TABLE("AO_ID" integer) LANGUAGE sql AS $$
    UPDATE "Activity_Outcome" SET "AM_ID" = "UpdateActivity_OutcomeByID"."AM_ID", "OM_ID" = "UpdateActivity_OutcomeByID"."OM_ID", "Weight" = "UpdateActivity_OutcomeByID"."Weight"
    WHERE "Activity_Outcome"."AO_ID" = "UpdateActivity_OutcomeByID"."OKeyVal"
    RETURNING "Activity_Outcome"."AO_ID"
$$;

CREATE FUNCTION "DeleteActivity_OutcomeByID"("KeyVal" integer) RETURNS TABLE("AO_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Activity_Outcome" WHERE "Activity_Outcome"."AO_ID" = "DeleteActivity_OutcomeByID"."KeyVal"
    RETURNING "Activity_Outcome"."AO_ID"
$$;

CREATE FUNCTION "SelectRightClickManager_MasterByID"("KeyVal" integer) RETURNS SETOF "RightClickManager_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "RightClickManager_Master" WHERE "RightClickManager_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertRightClickManager_MasterByID"("KeyVal" integer, "ControlName" text, "DisplayOrder" integer, "PopupItems" text, "TargetObject" text) RETURNS TABLE("RightClickManager_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "RightClickManager_Master" ("ControlName", "DisplayOrder", "PopupItems", "TargetObject")
    VALUES ("InsertRightClickManager_MasterByID"."ControlName", "InsertRightClickManager_MasterByID"."DisplayOrder", "InsertRightClickManager_MasterByID"."PopupItems", "InsertRightClickManager_MasterByID"."TargetObject")
    RETURNING "RightClickManager_Master"."RightClickManager_ID"
$$;

CREATE FUNCTION "UpdateRightClickManager_MasterByID"("KeyVal" integer, "ControlName" text, "DisplayOrder" integer, "PopupItems" text, "TargetObject" text, "OKeyVal" integer, "OControlName" text, "ODisplayOrder" integer, "OPopupItems" text, "OTargetObject" text) RETURNS TABLE("RightClickManager_ID" integer) LANGUAGE sql AS $$
    UPDATE "RightClickManager_Master" SET "ControlName" = "UpdateRightClickManager_MasterByID"."ControlName", "DisplayOrder" = "UpdateRightClickManager_MasterByID"."DisplayOrder", "PopupItems" = "UpdateRightClickManager_MasterByID"."PopupItems", "TargetObject" = "UpdateRightClickManager_MasterByID"."TargetObject"
    WHERE "RightClickManager_Master"."RightClickManager_ID" = "UpdateRightClickManager_MasterByID"."OKeyVal"
    RETURNING "RightClickManager_Master"."RightClickManager_ID"
$$;

CREATE FUNCTION "DeleteRightClickManager_MasterByID"("KeyVal" integer) RETURNS TABLE("RightClickManager_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "RightClickManager_Master" WHERE "RightClickManager_Master"."RightClickManager_ID" = "DeleteRightClickManager_MasterByID"."KeyVal"
    RETURNING "RightClickManager_Master"."RightClickManager_ID"
$$;

CREATE FUNCTION "SelectRole_ContactByID"("KeyVal" integer) RETURNS SETOF "Role_Contact" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Role_Contact" WHERE "RoleContact_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertRole_ContactByID"("KeyVal" integer, "Role_ID" integer, "Contact_ID" integer) RETURNS TABLE("RoleContact_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Role_Contact" ("Role_ID", "Contact_ID")
    VALUES ("InsertRole_ContactByID"."Role_ID", "InsertRole_ContactByID"."Contact_ID")
    RETURNING "Role_Contact"."RoleContact_ID"
$$;

CREATE FUNCTION "UpdateRole_ContactByID"("KeyVal" integer, "Role_ID" integer, "Contact_ID" integer, "OKeyVal" integer, "ORole_ID" integer, "OContact_ID" integer) RETURNS TABLE("RoleContact_ID" integer) LANGUAGE sql AS $$
    UPDATE "Role_Contact" SET "Role_ID" = "UpdateRole_ContactByID"."Role_ID", "Contact_ID" = "UpdateRole_ContactByID"."Contact_ID"
    WHERE "Role_Contact"."RoleContact_ID" = "UpdateRole_ContactByID"."OKeyVal"
    RETURNING "Role_Contact"."RoleContact_ID"
$$;

CREATE FUNCTION "DeleteRole_ContactByID"("KeyVal" integer) RETURNS TABLE("RoleContact_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Role_Contact" WHERE "Role_Contact"."RoleContact_ID" = "DeleteRole_ContactByID"."KeyVal"
    RETURNING "Role_Contact"."RoleContact_ID"
$$;

CREATE FUNCTION "SelectRole_MasterByID"("KeyVal" integer) RETURNS SETOF "Role_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Role_Master" WHERE "Role_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertRole_MasterByID"("KeyVal" integer, "RoleCode" text, "RoleDesc" text, "IsSecurityRole" boolean, "DefaultChargeoutRate" numeric, "IsActive" boolean) RETURNS TABLE("Role_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Role_Master" ("RoleCode", "RoleDesc", "IsSecurityRole", "DefaultChargeoutRate", "IsActive")
    VALUES ("InsertRole_MasterByID"."RoleCode", "InsertRole_MasterByID"."RoleDesc", "InsertRole_MasterByID"."IsSecurityRole", "InsertRole_MasterByID"."DefaultChargeoutRate", "InsertRole_MasterByID"."IsActive")
    RETURNING "Role_Master"."Role_ID"
$$;

CREATE FUNCTION "UpdateRole_MasterByID"("KeyVal" integer, "RoleCode" text, "RoleDesc" text, "IsSecurityRole" boolean, "DefaultChargeoutRate" numeric, "IsActive" boolean, "OKeyVal" integer, "ORoleCode" text, "ORoleDesc" text, "OIsSecurityRole" boolean, "ODefaultChargeoutRate" numeric, "OIsActive" boolean) RETURNS TABLE("Role_ID" integer) LANGUAGE sql AS $$
    UPDATE "Role_Master" SET "RoleCode" = "UpdateRole_MasterByID"."RoleCode", "RoleDesc" = "UpdateRole_MasterByID"."RoleDesc", "IsSecurityRole" = "UpdateRole_MasterByID"."IsSecurityRole", "DefaultChargeoutRate" = "UpdateRole_MasterByID"."DefaultChargeoutRate", "IsActive" = "UpdateRole_MasterByID"."IsActive"
    WHERE "Role_Master"."Role_ID" = "UpdateRole_MasterByID"."OKeyVal"
    RETURNING "Role_Master"."Role_ID"
$$;

CREATE FUNCTION "DeleteRole_MasterByID"("KeyVal" integer) RETURNS TABLE("Role_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Role_Master" WHERE "Role_Master"."Role_ID" = "DeleteRole_MasterByID"."KeyVal"
    RETURNING "Role_Master"."Role_ID"
$$;

CREATE FUNCTION "SelectRole_ProjectByID"("KeyVal" integer) RETURNS SETOF "Role_Project" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Role_Project" WHERE "RP_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertRole_ProjectByID"("KeyVal" integer, "PM_ID" integer, "Role_ID" integer, "ChargeoutRate" numeric) RETURNS TABLE("RP_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Role_Project" ("PM_ID", "Role_ID", "ChargeoutRate")
    VALUES ("InsertRole_ProjectByID"."PM_ID", "InsertRole_ProjectByID"."Role_ID", "InsertRole_ProjectByID"."ChargeoutRate")
    RETURNING "Role_Project"."RP_ID"
$$;

CREATE FUNCTION "UpdateRole_ProjectByID"("KeyVal" integer, "PM_ID" integer, "Role_ID" integer, "ChargeoutRate" numeric, "OKeyVal" integer, "OPM_ID" integer, "ORole_ID" integer, "OChargeoutRate" numeric) RETURNS TABLE("RP_ID" integer) LANGUAGE sql AS $$
    UPDATE "Role_Project" SET "PM_ID" = "UpdateRole_ProjectByID"."PM_ID", "Role_ID" = "UpdateRole_ProjectByID"."Role_ID", "ChargeoutRate" = "UpdateRole_ProjectByID"."ChargeoutRate"
    WHERE "Role_Project"."RP_ID" = "UpdateRole_ProjectByID"."OKeyVal"
    RETURNING "Role_Project"."RP_ID"
$$;

CREATE FUNCTION "DeleteRole_ProjectByID"("KeyVal" integer) RETURNS TABLE("RP_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Role_Project" WHERE "Role_Project"."RP_ID" = "DeleteRole_ProjectByID"."KeyVal"
    RETURNING "Role_Project"."RP_ID"
$$;

CREATE FUNCTION "SelectRole_UserByID"("KeyVal" integer) RETURNS SETOF "Role_User" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Role_User" WHERE "RU_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertRole_UserByID"("KeyVal" integer, "Role_ID" integer, "User_ID" integer, "PercentOfWorkload" numeric) RETURNS TABLE("RU_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Role_User" ("Role_ID", "User_ID", "PercentOfWorkload")
    VALUES ("InsertRole_UserByID"."Role_ID", "InsertRole_UserByID"."User_ID", "InsertRole_UserByID"."PercentOfWorkload")
    RETURNING "Role_User"."RU_ID"
$$;

CREATE FUNCTION "UpdateRole_UserByID"("KeyVal" integer, "Role_ID" integer, "User_ID" integer, "PercentOfWorkload" numeric, "OKeyVal" integer, "ORole_ID" integer, "OUser_ID" integer, "OPercentOfWorkload" numeric) RETURNS TABLE("RU_ID" integer) LANGUAGE sql AS $$
    UPDATE "Role_User" SET "Role_ID" = "UpdateRole_UserByID"."Role_ID", "User_ID" = "UpdateRole_UserByID"."User_ID", "PercentOfWorkload" = "UpdateRole_UserByID"."PercentOfWorkload"
    WHERE "Role_User"."RU_ID" = "UpdateRole_UserByID"."OKeyVal"
    RETURNING "Role_User"."RU_ID"
$$;

CREATE FUNCTION "DeleteRole_UserByID"("KeyVal" integer) RETURNS TABLE("RU_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Role_User" WHERE "Role_User"."RU_ID" = "DeleteRole_UserByID"."KeyVal"
    RETURNING "Role_User"."RU_ID"
$$;

CREATE FUNCTION "SelectSourceByID"("KeyVal" integer) RETURNS SETOF "Source" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Source" WHERE "Source_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertSourceByID"("KeyVal" integer, "GBinding_ID" integer, "SourceCode" text, "SourceDesc" text) RETURNS TABLE("Source_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Source" ("GBinding_ID", "SourceCode", "SourceDesc")
    VALUES ("InsertSourceByID"."GBinding_ID", "InsertSourceByID"."SourceCode", "InsertSourceByID"."SourceDesc")
    RETURNING "Source"."Source_ID"
$$;

CREATE FUNCTION "UpdateSourceByID"("KeyVal" integer, "GBinding_ID" integer, "SourceCode" text, "SourceDesc" text, "OKeyVal" integer, "OGBinding_ID" integer, "OSourceCode" text, "OSourceDesc" text) RETURNS TABLE("Source_ID" integer) LANGUAGE sql AS $$
    UPDATE "Source" SET "GBinding_ID" = "UpdateSourceByID"."GBinding_ID", "SourceCode" = "UpdateSourceByID"."SourceCode", "SourceDesc" = "UpdateSourceByID"."SourceDesc"
    WHERE "Source"."Source_ID" = "UpdateSourceByID"."OKeyVal"
    RETURNING "Source"."Source_ID"
$$;

CREATE FUNCTION "DeleteSourceByID"("KeyVal" integer) RETURNS TABLE("Source_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Source" WHERE "Source"."Source_ID" = "DeleteSourceByID"."KeyVal"
    RETURNING "Source"."Source_ID"
$$;

CREATE FUNCTION "SelectStudio_Tool_CategoryByID"("KeyVal" integer) RETURNS SETOF "Studio_Tool_Category" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Studio_Tool_Category" WHERE "ToolCategory_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertStudio_Tool_CategoryByID"("KeyVal" integer, "CategoryCode" text, "CategoryDescription" text, "CategoryIcon" bytea) RETURNS TABLE("ToolCategory_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Studio_Tool_Category" ("CategoryCode", "CategoryDescription", "CategoryIcon")
    VALUES ("InsertStudio_Tool_CategoryByID"."CategoryCode", "InsertStudio_Tool_CategoryByID"."CategoryDescription", "InsertStudio_Tool_CategoryByID"."CategoryIcon")
    RETURNING "Studio_Tool_Category"."ToolCategory_ID"
$$;

CREATE FUNCTION "UpdateStudio_Tool_CategoryByID"("KeyVal" integer, "CategoryCode" text, "CategoryDescription" text, "CategoryIcon" bytea, "OKeyVal" integer, "OCategoryCode" text, "OCategoryDescription" text, "OCategoryIcon" bytea) RETURNS TABLE("ToolCategory_ID" integer) LANGUAGE sql AS $$
    UPDATE "Studio_Tool_Category" SET "CategoryCode" = "UpdateStudio_Tool_CategoryByID"."CategoryCode", "CategoryDescription" = "UpdateStudio_Tool_CategoryByID"."CategoryDescription", "CategoryIcon" = "UpdateStudio_Tool_CategoryByID"."CategoryIcon"
    WHERE "Studio_Tool_Category"."ToolCategory_ID" = "UpdateStudio_Tool_CategoryByID"."OKeyVal"
    RETURNING "Studio_Tool_Category"."ToolCategory_ID"
$$;

CREATE FUNCTION "DeleteStudio_Tool_CategoryByID"("KeyVal" integer) RETURNS TABLE("ToolCategory_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Studio_Tool_Category" WHERE "Studio_Tool_Category"."ToolCategory_ID" = "DeleteStudio_Tool_CategoryByID"."KeyVal"
    RETURNING "Studio_Tool_Category"."ToolCategory_ID"
$$;

CREATE FUNCTION "SelectStudio_Toolbox_DetailByID"("KeyVal" integer) RETURNS SETOF "Studio_Toolbox_Detail" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Studio_Toolbox_Detail" WHERE "Studio_Toolbox_Detail_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertStudio_Toolbox_DetailByID"("KeyVal" integer, "ToolB_ID" integer, "ToolboxItemName" text, "ToolboxItemDesc" text, "ToolboxItemIcon" bytea, "ToolboxItemMetaData" text, "ToolboxItemType" text, "ToolboxItemProperty" text, "CanGroup" boolean, "IsVisible" boolean) RETURNS TABLE("Studio_Toolbox_Detail_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Studio_Toolbox_Detail" ("ToolB_ID", "ToolboxItemName", "ToolboxItemDesc", "ToolboxItemIcon", "ToolboxItemMetaData", "ToolboxItemType", "ToolboxItemProperty", "CanGroup", "IsVisible")
    VALUES ("InsertStudio_Toolbox_DetailByID"."ToolB_ID", "InsertStudio_Toolbox_DetailByID"."ToolboxItemName", "InsertStudio_Toolbox_DetailByID"."ToolboxItemDesc", "InsertStudio_Toolbox_DetailByID"."ToolboxItemIcon", "InsertStudio_Toolbox_DetailByID"."ToolboxItemMetaData", "InsertStudio_Toolbox_DetailByID"."ToolboxItemType", "InsertStudio_Toolbox_DetailByID"."ToolboxItemProperty", "InsertStudio_Toolbox_DetailByID"."CanGroup", "InsertStudio_Toolbox_DetailByID"."IsVisible")
    RETURNING "Studio_Toolbox_Detail"."Studio_Toolbox_Detail_ID"
$$;

CREATE FUNCTION "UpdateStudio_Toolbox_DetailByID"("KeyVal" integer, "ToolB_ID" integer, "ToolboxItemName" text, "ToolboxItemDesc" text, "ToolboxItemIcon" bytea, "ToolboxItemMetaData" text, "ToolboxItemType" text, "ToolboxItemProperty" text, "CanGroup" boolean, "IsVisible" boolean, "OKeyVal" integer, "OToolB_ID" integer, "OToolboxItemName" text, "OToolboxItemDesc" text, "OToolboxItemIcon" bytea, "OToolboxItemMetaData" text, "OToolboxItemType" text, "OToolboxItemProperty" text, "OCanGroup" boolean, "OIsVisible" boolean) RETURNS TABLE("Studio_Toolbox_Detail_ID" integer) LANGUAGE sql AS $$
    UPDATE "Studio_Toolbox_Detail" SET "ToolB_ID" = "UpdateStudio_Toolbox_DetailByID"."ToolB_ID", "ToolboxItemName" = "UpdateStudio_Toolbox_DetailByID"."ToolboxItemName", "ToolboxItemDesc" = "UpdateStudio_Toolbox_DetailByID"."ToolboxItemDesc", "ToolboxItemIcon" = "UpdateStudio_Toolbox_DetailByID"."ToolboxItemIcon", "ToolboxItemMetaData" = "UpdateStudio_Toolbox_DetailByID"."ToolboxItemMetaData", "ToolboxItemType" = "UpdateStudio_Toolbox_DetailByID"."ToolboxItemType", "ToolboxItemProperty" = "UpdateStudio_Toolbox_DetailByID"."ToolboxItemProperty", "CanGroup" = "UpdateStudio_Toolbox_DetailByID"."CanGroup", "IsVisible" = "UpdateStudio_Toolbox_DetailByID"."IsVisible"
    WHERE "Studio_Toolbox_Detail"."Studio_Toolbox_Detail_ID" = "UpdateStudio_Toolbox_DetailByID"."OKeyVal"
    RETURNING "Studio_Toolbox_Detail"."Studio_Toolbox_Detail_ID"
$$;

CREATE FUNCTION "DeleteStudio_Toolbox_DetailByID"("KeyVal" integer) RETURNS TABLE("Studio_Toolbox_Detail_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Studio_Toolbox_Detail" WHERE "Studio_Toolbox_Detail"."Studio_Toolbox_Detail_ID" = "DeleteStudio_Toolbox_DetailByID"."KeyVal"
    RETURNING "Studio_Toolbox_Detail"."Studio_Toolbox_Detail_ID"
$$;

CREATE FUNCTION "SelectStudio_Toolbox_GBinding_XRefByID"("KeyVal" integer) RETURNS SETOF "Studio_Toolbox_GBinding_XRef" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Studio_Toolbox_GBinding_XRef" WHERE "Studio_Toolbox_GBinding_XRef_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertStudio_Toolbox_GBinding_XRefByID"("KeyVal" integer, "ToolB_ID" integer, "GBinding_ID" integer) RETURNS TABLE("Studio_Toolbox_GBinding_XRef_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Studio_Toolbox_GBinding_XRef" ("ToolB_ID", "GBinding_ID")
    VALUES ("InsertStudio_Toolbox_GBinding_XRefByID"."ToolB_ID", "InsertStudio_Toolbox_GBinding_XRefByID"."GBinding_ID")
    RETURNING "Studio_Toolbox_GBinding_XRef"."Studio_Toolbox_GBinding_XRef_ID"
$$;

CREATE FUNCTION "UpdateStudio_Toolbox_GBinding_XRefByID"("KeyVal" integer, "ToolB_ID" integer, "GBinding_ID" integer, "OKeyVal" integer, "OToolB_ID" integer, "OGBinding_ID" integer) RETURNS TABLE("Studio_Toolbox_GBinding_XRef_ID" integer) LANGUAGE sql AS $$
    UPDATE "Studio_Toolbox_GBinding_XRef" SET "ToolB_ID" = "UpdateStudio_Toolbox_GBinding_XRefByID"."ToolB_ID", "GBinding_ID" = "UpdateStudio_Toolbox_GBinding_XRefByID"."GBinding_ID"
    WHERE "Studio_Toolbox_GBinding_XRef"."Studio_Toolbox_GBinding_XRef_ID" = "UpdateStudio_Toolbox_GBinding_XRefByID"."OKeyVal"
    RETURNING "Studio_Toolbox_GBinding_XRef"."Studio_Toolbox_GBinding_XRef_ID"
$$;

CREATE FUNCTION "DeleteStudio_Toolbox_GBinding_XRefByID"("KeyVal" integer) RETURNS TABLE("Studio_Toolbox_GBinding_XRef_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Studio_Toolbox_GBinding_XRef" WHERE "Studio_Toolbox_GBinding_XRef"."Studio_Toolbox_GBinding_XRef_ID" = "DeleteStudio_Toolbox_GBinding_XRefByID"."KeyVal"
    RETURNING "Studio_Toolbox_GBinding_XRef"."Studio_Toolbox_GBinding_XRef_ID"
$$;

CREATE FUNCTION "SelectStudio_Toolbox_GroupByID"("KeyVal" integer) RETURNS SETOF "Studio_Toolbox_Group" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Studio_Toolbox_Group" WHERE "ToolBGroup_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertStudio_Toolbox_GroupByID"("KeyVal" integer, "ToolBGroupCode" text, "ToolBGroupDesc" text, "ConnMast_ID" integer) RETURNS TABLE("ToolBGroup_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Studio_Toolbox_Group" ("ToolBGroupCode", "ToolBGroupDesc", "ConnMast_ID")
    VALUES ("InsertStudio_Toolbox_GroupByID"."ToolBGroupCode", "InsertStudio_Toolbox_GroupByID"."ToolBGroupDesc", "InsertStudio_Toolbox_GroupByID"."ConnMast_ID")
    RETURNING "Studio_Toolbox_Group"."ToolBGroup_ID"
$$;

CREATE FUNCTION "UpdateStudio_Toolbox_GroupByID"("KeyVal" integer, "ToolBGroupCode" text, "ToolBGroupDesc" text, "ConnMast_ID" integer, "OKeyVal" integer, "OToolBGroupCode" text, "OToolBGroupDesc" text, "OConnMast_ID" integer) RETURNS TABLE("ToolBGroup_ID" integer) LANGUAGE sql AS $$
    UPDATE "Studio_Toolbox_Group" SET "ToolBGroupCode" = "UpdateStudio_Toolbox_GroupByID"."ToolBGroupCode", "ToolBGroupDesc" = "UpdateStudio_Toolbox_GroupByID"."ToolBGroupDesc", "ConnMast_ID" = "UpdateStudio_Toolbox_GroupByID"."ConnMast_ID"
    WHERE "Studio_Toolbox_Group"."ToolBGroup_ID" = "UpdateStudio_Toolbox_GroupByID"."OKeyVal"
    RETURNING "Studio_Toolbox_Group"."ToolBGroup_ID"
$$;

CREATE FUNCTION "DeleteStudio_Toolbox_GroupByID"("KeyVal" integer) RETURNS TABLE("ToolBGroup_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Studio_Toolbox_Group" WHERE "Studio_Toolbox_Group"."ToolBGroup_ID" = "DeleteStudio_Toolbox_GroupByID"."KeyVal"
    RETURNING "Studio_Toolbox_Group"."ToolBGroup_ID"
$$;

CREATE FUNCTION "SelectStudio_Toolbox_ToolsByID"("KeyVal" integer) RETURNS SETOF "Studio_Toolbox_Tools" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Studio_Toolbox_Tools" WHERE "ToolB_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertStudio_Toolbox_ToolsByID"("KeyVal" integer, "ToolBType_ID" integer, "ToolCategory_ID" integer, "ToolDescription" text, "ToolIcon" bytea, "ToolTip" text, "ToolBGroup_ID" integer, "CanReport" boolean, "GroupMetaData" text) RETURNS TABLE("ToolB_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Studio_Toolbox_Tools" ("ToolBType_ID", "ToolCategory_ID", "ToolDescription", "ToolIcon", "ToolTip", "ToolBGroup_ID", "CanReport", "GroupMetaData")
    VALUES ("InsertStudio_Toolbox_ToolsByID"."ToolBType_ID", "InsertStudio_Toolbox_ToolsByID"."ToolCategory_ID", "InsertStudio_Toolbox_ToolsByID"."ToolDescription", "InsertStudio_Toolbox_ToolsByID"."ToolIcon", "InsertStudio_Toolbox_ToolsByID"."ToolTip", "InsertStudio_Toolbox_ToolsByID"."ToolBGroup_ID", "InsertStudio_Toolbox_ToolsByID"."CanReport", "InsertStudio_Toolbox_ToolsByID"."GroupMetaData")
    RETURNING "Studio_Toolbox_Tools"."ToolB_ID"
$$;

CREATE FUNCTION "UpdateStudio_Toolbox_ToolsByID"("KeyVal" integer, "ToolBType_ID" integer, "ToolCategory_ID" integer, "ToolDescription" text, "ToolIcon" bytea, "ToolTip" text, "ToolBGroup_ID" integer, "CanReport" boolean, "GroupMetaData" text, "OKeyVal" integer, "OToolBType_ID" integer, "OToolCategory_ID" integer, "OToolDescription" text, "OToolIcon" bytea, "OToolTip" text, "OToolBGroup_ID" integer, "OCanReport" boolean, "OGroupMetaData" text) RETURNS TABLE("ToolB_ID" integer) LANGUAGE sql AS $$
    UPDATE "Studio_Toolbox_Tools" SET "ToolBType_ID" = "UpdateStudio_Toolbox_ToolsByID"."ToolBType_ID", "ToolCategory_ID" = "UpdateStudio_Toolbox_ToolsByID"."ToolCategory_ID", "ToolDescription" = "UpdateStudio_Toolbox_ToolsByID"."ToolDescription", "ToolIcon" = "UpdateStudio_Toolbox_ToolsByID"."ToolIcon", "ToolTip" = "UpdateStudio_Toolbox_ToolsByID"."ToolTip", "ToolBGroup_ID" = "UpdateStudio_Toolbox_ToolsByID"."ToolBGroup_ID", "CanReport" = "UpdateStudio_Toolbox_ToolsByID"."CanReport", "GroupMetaData" = "UpdateStudio_Toolbox_ToolsByID"."GroupMetaData"
    WHERE "Studio_Toolbox_Tools"."ToolB_ID" = "UpdateStudio_Toolbox_ToolsByID"."OKeyVal"
    RETURNING "Studio_Toolbox_Tools"."ToolB_ID"
$$;

CREATE FUNCTION "DeleteStudio_Toolbox_ToolsByID"("KeyVal" integer) RETURNS TABLE("ToolB_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Studio_Toolbox_Tools" WHERE "Studio_Toolbox_Tools"."ToolB_ID" = "DeleteStudio_Toolbox_ToolsByID"."KeyVal"
    RETURNING "Studio_Toolbox_Tools"."ToolB_ID"
$$;

CREATE FUNCTION "SelectStudio_Toolbox_TypeByID"("KeyVal" integer) RETURNS SETOF "Studio_Toolbox_Type" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Studio_Toolbox_Type" WHERE "ToolBType_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertStudio_Toolbox_TypeByID"("KeyVal" integer, "ToolboxTypeCode" text, "TypeDescription" text) RETURNS TABLE("ToolBType_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Studio_Toolbox_Type" ("ToolboxTypeCode", "TypeDescription")
    VALUES ("InsertStudio_Toolbox_TypeByID"."ToolboxTypeCode", "InsertStudio_Toolbox_TypeByID"."TypeDescription")
    RETURNING "Studio_Toolbox_Type"."ToolBType_ID"
$$;

CREATE FUNCTION "UpdateStudio_Toolbox_TypeByID"("KeyVal" integer, "ToolboxTypeCode" text, "TypeDescription" text, "OKeyVal" integer, "OToolboxTypeCode" text, "OTypeDescription" text) RETURNS TABLE("ToolBType_ID" integer) LANGUAGE sql AS $$
    UPDATE "Studio_Toolbox_Type" SET "ToolboxTypeCode" = "UpdateStudio_Toolbox_TypeByID"."ToolboxTypeCode", "TypeDescription" = "UpdateStudio_Toolbox_TypeByID"."TypeDescription"
    WHERE "Studio_Toolbox_Type"."ToolBType_ID" = "UpdateStudio_Toolbox_TypeByID"."OKeyVal"
    RETURNING "Studio_Toolbox_Type"."ToolBType_ID"
$$;

CREATE FUNCTION "DeleteStudio_Toolbox_TypeByID"("KeyVal" integer) RETURNS TABLE("ToolBType_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Studio_Toolbox_Type" WHERE "Studio_Toolbox_Type"."ToolBType_ID" = "DeleteStudio_Toolbox_TypeByID"."KeyVal"
    RETURNING "Studio_Toolbox_Type"."ToolBType_ID"
$$;

CREATE FUNCTION "SelectTagByID"("KeyVal" integer) RETURNS SETOF "Tag" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Tag" WHERE "Tag_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertTagByID"("KeyVal" integer, "TagText" text) RETURNS TABLE("Tag_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Tag" ("TagText")
    VALUES ("InsertTagByID"."TagText")
    RETURNING "Tag"."Tag_ID"
$$;

CREATE FUNCTION "UpdateTagByID"("KeyVal" integer, "TagText" text, "OKeyVal" integer, "OTagText" text) RETURNS TABLE("Tag_ID" integer) LANGUAGE sql AS $$
    UPDATE "Tag" SET "TagText" = "UpdateTagByID"."TagText"
    WHERE "Tag"."Tag_ID" = "UpdateTagByID"."OKeyVal"
    RETURNING "Tag"."Tag_ID"
$$;

CREATE FUNCTION "DeleteTagByID"("KeyVal" integer) RETURNS TABLE("Tag_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Tag" WHERE "Tag"."Tag_ID" = "DeleteTagByID"."KeyVal"
    RETURNING "Tag"."Tag_ID"
$$;

CREATE FUNCTION "SelectTag_WeightByID"("KeyVal" integer) RETURNS SETOF "Tag_Weight" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Tag_Weight" WHERE "TW_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertTag_WeightByID"("KeyVal" integer, "GBinding_ID" integer, "Tag_ID" integer, "Weight" integer) RETURNS TABLE("TW_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Tag_Weight" ("GBinding_ID", "Tag_ID", "Weight")
    VALUES ("InsertTag_WeightByID"."GBinding_ID", "InsertTag_WeightByID"."Tag_ID", "InsertTag_WeightByID"."Weight")
    RETURNING "Tag_Weight"."TW_ID"
$$;

CREATE FUNCTION "UpdateTag_WeightByID"("KeyVal" integer, "GBinding_ID" integer, "Tag_ID" integer, "Weight" integer, "OKeyVal" integer, "OGBinding_ID" integer, "OTag_ID" integer, "OWeight" integer) RETURNS TABLE("TW_ID" integer) LANGUAGE sql AS $$
    UPDATE "Tag_Weight" SET "GBinding_ID" = "UpdateTag_WeightByID"."GBinding_ID", "Tag_ID" = "UpdateTag_WeightByID"."Tag_ID", "Weight" = "UpdateTag_WeightByID"."Weight"
    WHERE "Tag_Weight"."TW_ID" = "UpdateTag_WeightByID"."OKeyVal"
    RETURNING "Tag_Weight"."TW_ID"
$$;

CREATE FUNCTION "DeleteTag_WeightByID"("KeyVal" integer) RETURNS TABLE("TW_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Tag_Weight" WHERE "Tag_Weight"."TW_ID" = "DeleteTag_WeightByID"."KeyVal"
    RETURNING "Tag_Weight"."TW_ID"
$$;

CREATE FUNCTION "SelectTask_DetailByID"("KeyVal" integer) RETURNS SETOF "Task_Detail" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Task_Detail" WHERE "TaskDtl_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertTask_DetailByID"("KeyVal" integer, "TaskMast_ID" integer, "Role_ID" integer, "AssignedTo_ID" integer, "AssignedFrom_ID" integer, "ReviewDate" timestamp, "NoReAllocs" integer, "TaskReason_ID" integer, "MinutesOnTask" integer, "FollowUpAssigner" timestamp, "FollowUpAssignee" timestamp, "Status" smallint, "CreateDate" timestamp, "User_ID" integer, "OM_ID" integer, "ReviewDateNotified" boolean) RETURNS TABLE("TaskDtl_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Task_Detail" ("TaskMast_ID", "Role_ID", "AssignedTo_ID", "AssignedFrom_ID", "ReviewDate", "NoReAllocs", "TaskReason_ID", "MinutesOnTask", "FollowUpAssigner", "FollowUpAssignee", "Status", "CreateDate", "User_ID", "OM_ID", "ReviewDateNotified")
    VALUES ("InsertTask_DetailByID"."TaskMast_ID", "InsertTask_DetailByID"."Role_ID", "InsertTask_DetailByID"."AssignedTo_ID", "InsertTask_DetailByID"."AssignedFrom_ID", "InsertTask_DetailByID"."ReviewDate", "InsertTask_DetailByID"."NoReAllocs", "InsertTask_DetailByID"."TaskReason_ID", "InsertTask_DetailByID"."MinutesOnTask", "InsertTask_DetailByID"."FollowUpAssigner", "InsertTask_DetailByID"."FollowUpAssignee", "InsertTask_DetailByID"."Status", "InsertTask_DetailByID"."CreateDate", "InsertTask_DetailByID"."User_ID", "InsertTask_DetailByID"."OM_ID", "InsertTask_DetailByID"."ReviewDateNotified")
    RETURNING "Task_Detail"."TaskDtl_ID"
$$;

CREATE FUNCTION "UpdateTask_DetailByID"("KeyVal" integer, "TaskMast_ID" integer, "Role_ID" integer, "AssignedTo_ID" integer, "AssignedFrom_ID" integer, "ReviewDate" timestamp, "NoReAllocs" integer, "TaskReason_ID" integer, "MinutesOnTask" integer, "FollowUpAssigner" timestamp, "FollowUpAssignee" timestamp, "Status" smallint, "CreateDate" timestamp, "User_ID" integer, "OM_ID" integer, "ReviewDateNotified" boolean, "OKeyVal" integer, "OTaskMast_ID" integer, "ORole_ID" integer, "OAssignedTo_ID" integer, "OAssignedFrom_ID" integer, "OReviewDate" timestamp, "ONoReAllocs" integer, "OTaskReason_ID" integer, "OMinutesOnTask" integer, "OFollowUpAssigner" timestamp, "OFollowUpAssignee" timestamp, "OStatus" smallint, "OCreateDate" timestamp, "OUser_ID" integer, "OOM_ID" integer, "OReviewDateNotified" boolean) RETURNS TABLE("TaskDtl_ID" integer) LANGUAGE sql AS $$
    UPDATE "Task_Detail" SET "TaskMast_ID" = "UpdateTask_DetailByID"."TaskMast_ID", "Role_ID" = "UpdateTask_DetailByID"."Role_ID", "AssignedTo_ID" = "UpdateTask_DetailByID"."AssignedTo_ID", "AssignedFrom_ID" = "UpdateTask_DetailByID"."AssignedFrom_ID", "ReviewDate" = "UpdateTask_DetailByID"."ReviewDate", "NoReAllocs" = "UpdateTask_DetailByID"."NoReAllocs", "TaskReason_ID" = "UpdateTask_DetailByID"."TaskReason_ID", "MinutesOnTask" = "UpdateTask_DetailByID"."MinutesOnTask", "FollowUpAssigner" = "UpdateTask_DetailByID"."FollowUpAssigner", "FollowUpAssignee" = "UpdateTask_DetailByID"."FollowUpAssignee", "Status" = "UpdateTask_DetailByID"."Status", "CreateDate" = "UpdateTask_DetailByID"."CreateDate", "User_ID" = "UpdateTask_DetailByID"."User_ID", "OM_ID" = "UpdateTask_DetailByID"."OM_ID", "ReviewDateNotified" = "UpdateTask_DetailByID"."ReviewDateNotified"
    WHERE "Task_Detail"."TaskDtl_ID" = "UpdateTask_DetailByID"."OKeyVal"
    RETURNING "Task_Detail"."TaskDtl_ID"
$$;

CREATE FUNCTION "DeleteTask_DetailByID"("KeyVal" integer) RETURNS TABLE("TaskDtl_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Task_Detail" WHERE "Task_Detail"."TaskDtl_ID" = "DeleteTask_DetailByID"."KeyVal"
    RETURNING "Task_Detail"."TaskDtl_ID"
$$;

CREATE FUNCTION "SelectTask_MasterByID"("KeyVal" integer) RETURNS SETOF "Task_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Task_Master" WHERE "TaskMast_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertTask_MasterByID"("KeyVal" integer, "TaskSubject" text, "GBinding_ID" integer, "AM_ID" integer, "Business_ID" integer, "Contact_ID" integer, "Client_ID" integer, "Staff_User_ID" integer, "NotifyReAlloc" boolean, "Priority_ID" integer, "NotifyComplete" boolean, "NotifyDueDate" boolean, "NotifyFollowUp" boolean, "NotifyDueDateChange" boolean, "NotifyRejected" boolean, "CompletionDate" timestamp, "Status" smallint, "Locked" boolean, "Appt_ID" integer, "AssignToIDList" text, "AssignToRole" boolean, "ATM_ID" integer, "WI_ID" integer, "BaselineEstimateMins" integer, "UserEstimateMins" integer, "PM_ID" integer, "LastNotifiedAssignedTo_ID" integer, "IsPerpetual" boolean, "IsDecisionOnly" boolean, "ExpiryDate" timestamp, "ObjectInstanceIDList" text, "MetaData" text, "WM_ID" integer, "AcceptOnDocDownload" boolean) RETURNS TABLE("TaskMast_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Task_Master" ("TaskSubject", "GBinding_ID", "AM_ID", "Business_ID", "Contact_ID", "Client_ID", "Staff_User_ID", "NotifyReAlloc", "Priority_ID", "NotifyComplete", "NotifyDueDate", "NotifyFollowUp", "NotifyDueDateChange", "NotifyRejected", "CompletionDate", "Status", "Locked", "Appt_ID", "AssignToIDList", "AssignToRole", "ATM_ID", "WI_ID", "BaselineEstimateMins", "UserEstimateMins", "PM_ID", "LastNotifiedAssignedTo_ID", "IsPerpetual", "IsDecisionOnly", "ExpiryDate", "ObjectInstanceIDList", "MetaData", "WM_ID", "AcceptOnDocDownload")
    VALUES ("InsertTask_MasterByID"."TaskSubject", "InsertTask_MasterByID"."GBinding_ID", "InsertTask_MasterByID"."AM_ID", "InsertTask_MasterByID"."Business_ID", "InsertTask_MasterByID"."Contact_ID", "InsertTask_MasterByID"."Client_ID", "InsertTask_MasterByID"."Staff_User_ID", "InsertTask_MasterByID"."NotifyReAlloc", "InsertTask_MasterByID"."Priority_ID", "InsertTask_MasterByID"."NotifyComplete", "InsertTask_MasterByID"."NotifyDueDate", "InsertTask_MasterByID"."NotifyFollowUp", "InsertTask_MasterByID"."NotifyDueDateChange", "InsertTask_MasterByID"."NotifyRejected", "InsertTask_MasterByID"."CompletionDate", "InsertTask_MasterByID"."Status", "InsertTask_MasterByID"."Locked", "InsertTask_MasterByID"."Appt_ID", "InsertTask_MasterByID"."AssignToIDList", "InsertTask_MasterByID"."AssignToRole", "InsertTask_MasterByID"."ATM_ID", "InsertTask_MasterByID"."WI_ID", "InsertTask_MasterByID"."BaselineEstimateMins", "InsertTask_MasterByID"."UserEstimateMins", "InsertTask_MasterByID"."PM_ID", "InsertTask_MasterByID"."LastNotifiedAssignedTo_ID", "InsertTask_MasterByID"."IsPerpetual", "InsertTask_MasterByID"."IsDecisionOnly", "InsertTask_MasterByID"."ExpiryDate", "InsertTask_MasterByID"."ObjectInstanceIDList", "InsertTask_MasterByID"."MetaData", "InsertTask_MasterByID"."WM_ID", "InsertTask_MasterByID"."AcceptOnDocDownload")
    RETURNING "Task_Master"."TaskMast_ID"
$$;

CREATE FUNCTION "UpdateTask_MasterByID"("KeyVal" integer, "TaskSubject" text, "GBinding_ID" integer, "AM_ID" integer, "Business_ID" integer, "Contact_ID" integer, "Client_ID" integer, "Staff_User_ID" integer, "NotifyReAlloc" boolean, "Priority_ID" integer, "NotifyComplete" boolean, "NotifyDueDate" boolean, "NotifyFollowUp" boolean, "NotifyDueDateChange" boolean, "NotifyRejected" boolean, "CompletionDate" timestamp, "Status" smallint, "Locked" boolean, "Appt_ID" integer, "AssignToIDList" text, "AssignToRole" boolean, "ATM_ID" integer, "WI_ID" integer, "BaselineEstimateMins" integer, "UserEstimateMins" integer, "PM_ID" integer, "LastNotifiedAssignedTo_ID" integer, "IsPerpetual" boolean, "IsDecisionOnly" boolean, "ExpiryDate" timestamp, "ObjectInstanceIDList" text, "MetaData" text, "WM_ID" integer, "AcceptOnDocDownload" boolean, "OKeyVal" integer, "OTaskSubject" text, "OGBinding_ID" integer, "OAM_ID" integer, "OBusiness_ID" integer, "OContact_ID" integer, "OClient_ID" integer, "OStaff_User_ID" integer, "ONotifyReAlloc" boolean, "OPriority_ID" integer, "ONotifyComplete" boolean, "ONotifyDueDate" boolean, "ONotifyFollowUp" boolean, "ONotifyDueDateChange" boolean, "ONotifyRejected" boolean, "OCompletionDate" timestamp, "OStatus" smallint, "OLocked" boolean, "OAppt_ID" integer, "OAssignToIDList" text, "OAssignToRole" boolean, "OATM_ID" integer, "OWI_ID" integer, "OBaselineEstimateMins" integer, "OUserEstimateMins" integer, "OPM_ID" integer, "OLastNotifiedAssignedTo_ID" integer, "OIsPerpetual" boolean, "OIsDecisionOnly" boolean, "OExpiryDate" timestamp, "OObjectInstanceIDList" text, "OMetaData" text, "OWM_ID" integer, "OAcceptOnDocDownload" boolean) RETURNS TABLE("TaskMast_ID" integer) LANGUAGE sql AS $$
    UPDATE "Task_Master" SET "TaskSubject" = "UpdateTask_MasterByID"."TaskSubject", "GBinding_ID" = "UpdateTask_MasterByID"."GBinding_ID", "AM_ID" = "UpdateTask_MasterByID"."AM_ID", "Business_ID" = "UpdateTask_MasterByID"."Business_ID", "Contact_ID" = "UpdateTask_MasterByID"."Contact_ID", "Client_ID" = "UpdateTask_MasterByID"."Client_ID", "Staff_User_ID" = "UpdateTask_MasterByID"."Staff_User_ID", "NotifyReAlloc" = "UpdateTask_MasterByID"."NotifyReAlloc", "Priority_ID" = "UpdateTask_MasterByID"."Priority_ID", "NotifyComplete" = "UpdateTask_MasterByID"."NotifyComplete", "NotifyDueDate" = "UpdateTask_MasterByID"."NotifyDueDate", "NotifyFollowUp" = "UpdateTask_MasterByID"."NotifyFollowUp", "NotifyDueDateChange" = "UpdateTask_MasterByID"."NotifyDueDateChange", "NotifyRejected" = "UpdateTask_MasterByID"."NotifyRejected", "CompletionDate" = "UpdateTask_MasterByID"."CompletionDate", "Status" = "UpdateTask_MasterByID"."Status", "Locked" = "UpdateTask_MasterByID"."Locked", "Appt_ID" = "UpdateTask_MasterByID"."Appt_ID", "AssignToIDList" = "UpdateTask_MasterByID"."AssignToIDList", "AssignToRole" = "UpdateTask_MasterByID"."AssignToRole", "ATM_ID" = "UpdateTask_MasterByID"."ATM_ID", "WI_ID" = "UpdateTask_MasterByID"."WI_ID", "BaselineEstimateMins" = "UpdateTask_MasterByID"."BaselineEstimateMins", "UserEstimateMins" = "UpdateTask_MasterByID"."UserEstimateMins", "PM_ID" = "UpdateTask_MasterByID"."PM_ID", "LastNotifiedAssignedTo_ID" = "UpdateTask_MasterByID"."LastNotifiedAssignedTo_ID", "IsPerpetual" = "UpdateTask_MasterByID"."IsPerpetual", "IsDecisionOnly" = "UpdateTask_MasterByID"."IsDecisionOnly", "ExpiryDate" = "UpdateTask_MasterByID"."ExpiryDate", "ObjectInstanceIDList" = "UpdateTask_MasterByID"."ObjectInstanceIDList", "MetaData" = "UpdateTask_MasterByID"."MetaData", "WM_ID" = "UpdateTask_MasterByID"."WM_ID", "AcceptOnDocDownload" = "UpdateTask_MasterByID"."AcceptOnDocDownload"
    WHERE "Task_Master"."TaskMast_ID" = "UpdateTask_MasterByID"."OKeyVal"
    RETURNING "Task_Master"."TaskMast_ID"
$$;

CREATE FUNCTION "DeleteTask_MasterByID"("KeyVal" integer) RETURNS TABLE("TaskMast_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Task_Master" WHERE "Task_Master"."TaskMast_ID" = "DeleteTask_MasterByID"."KeyVal"
    RETURNING "Task_Master"."TaskMast_ID"
$$;

CREATE FUNCTION "SelectTask_ReasonsByID"("KeyVal" integer) RETURNS SETOF "Task_Reasons" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Task_Reasons" WHERE "TaskReason_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertTask_ReasonsByID"("KeyVal" integer, "ReasonCode" text, "ReasonDesc" text) RETURNS TABLE("TaskReason_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Task_Reasons" ("ReasonCode", "ReasonDesc")
    VALUES ("InsertTask_ReasonsByID"."ReasonCode", "InsertTask_ReasonsByID"."ReasonDesc")
    RETURNING "Task_Reasons"."TaskReason_ID"
$$;

CREATE FUNCTION "UpdateTask_ReasonsByID"("KeyVal" integer, "ReasonCode" text, "ReasonDesc" text, "OKeyVal" integer, "OReasonCode" text, "OReasonDesc" text) RETURNS TABLE("TaskReason_ID" integer) LANGUAGE sql AS $$
    UPDATE "Task_Reasons" SET "ReasonCode" = "UpdateTask_ReasonsByID"."ReasonCode", "ReasonDesc" = "UpdateTask_ReasonsByID"."ReasonDesc"
    WHERE "Task_Reasons"."TaskReason_ID" = "UpdateTask_ReasonsByID"."OKeyVal"
    RETURNING "Task_Reasons"."TaskReason_ID"
$$;

CREATE FUNCTION "DeleteTask_ReasonsByID"("KeyVal" integer) RETURNS TABLE("TaskReason_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Task_Reasons" WHERE "Task_Reasons"."TaskReason_ID" = "DeleteTask_ReasonsByID"."KeyVal"
    RETURNING "Task_Reasons"."TaskReason_ID"
$$;

CREATE FUNCTION "SelectTemplate_MasterByID"("KeyVal" integer) RETURNS SETOF "Template_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Template_Master" WHERE "Template_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertTemplate_MasterByID"("KeyVal" integer, "Template_Name" text, "Template_Desc" text, "Template_Type" text, "Template_File" text, "Template_Binary" bytea, "IsReadOnly" boolean, "Create_Date" timestamp, "Date_Last_Modified" timestamp, "BusinessObjects" bytea, "GBinding_ID" integer, "ManualParams" bytea, "DocGroup_ID" integer, "GM_ID" integer, "Status" smallint, "App_ID" integer) RETURNS TABLE("Template_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Template_Master" ("Template_Name", "Template_Desc", "Template_Type", "Template_File", "Template_Binary", "IsReadOnly", "Create_Date", "Date_Last_Modified", "BusinessObjects", "GBinding_ID", "ManualParams", "DocGroup_ID", "GM_ID", "Status", "App_ID")
    VALUES ("InsertTemplate_MasterByID"."Template_Name", "InsertTemplate_MasterByID"."Template_Desc", "InsertTemplate_MasterByID"."Template_Type", "InsertTemplate_MasterByID"."Template_File", "InsertTemplate_MasterByID"."Template_Binary", "InsertTemplate_MasterByID"."IsReadOnly", "InsertTemplate_MasterByID"."Create_Date", "InsertTemplate_MasterByID"."Date_Last_Modified", "InsertTemplate_MasterByID"."BusinessObjects", "InsertTemplate_MasterByID"."GBinding_ID", "InsertTemplate_MasterByID"."ManualParams", "InsertTemplate_MasterByID"."DocGroup_ID", "InsertTemplate_MasterByID"."GM_ID", "InsertTemplate_MasterByID"."Status", "InsertTemplate_MasterByID"."App_ID")
    RETURNING "Template_Master"."Template_ID"
$$;

CREATE FUNCTION "UpdateTemplate_MasterByID"("KeyVal" integer, "Template_Name" text, "Template_Desc" text, "Template_Type" text, "Template_File" text, "Template_Binary" bytea, "IsReadOnly" boolean, "Create_Date" timestamp, "Date_Last_Modified" timestamp, "BusinessObjects" bytea, "GBinding_ID" integer, "ManualParams" bytea, "DocGroup_ID" integer, "GM_ID" integer, "Status" smallint, "App_ID" integer, "OKeyVal" integer, "OTemplate_Name" text, "OTemplate_Desc" text, "OTemplate_Type" text, "OTemplate_File" text, "OTemplate_Binary" bytea, "OIsReadOnly" boolean, "OCreate_Date" timestamp, "ODate_Last_Modified" timestamp, "OBusinessObjects" bytea, "OGBinding_ID" integer, "OManualParams" bytea, "ODocGroup_ID" integer, "OGM_ID" integer, "OStatus" smallint, "OApp_ID" integer) RETURNS TABLE("Template_ID" integer) LANGUAGE sql AS $$
    UPDATE "Template_Master" SET "Template_Name" = "UpdateTemplate_MasterByID"."Template_Name", "Template_Desc" = "UpdateTemplate_MasterByID"."Template_Desc", "Template_Type" = "UpdateTemplate_MasterByID"."Template_Type", "Template_File" = "UpdateTemplate_MasterByID"."Template_File", "Template_Binary" = "UpdateTemplate_MasterByID"."Template_Binary", "IsReadOnly" = "UpdateTemplate_MasterByID"."IsReadOnly", "Create_Date" = "UpdateTemplate_MasterByID"."Create_Date", "Date_Last_Modified" = "UpdateTemplate_MasterByID"."Date_Last_Modified", "BusinessObjects" = "UpdateTemplate_MasterByID"."BusinessObjects", "GBinding_ID" = "UpdateTemplate_MasterByID"."GBinding_ID", "ManualParams" = "UpdateTemplate_MasterByID"."ManualParams", "DocGroup_ID" = "UpdateTemplate_MasterByID"."DocGroup_ID", "GM_ID" = "UpdateTemplate_MasterByID"."GM_ID", "Status" = "UpdateTemplate_MasterByID"."Status", "App_ID" = "UpdateTemplate_MasterByID"."App_ID"
    WHERE "Template_Master"."Template_ID" = "UpdateTemplate_MasterByID"."OKeyVal"
    RETURNING "Template_Master"."Template_ID"
$$;

CREATE FUNCTION "DeleteTemplate_MasterByID"("KeyVal" integer) RETURNS TABLE("Template_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Template_Master" WHERE "Template_Master"."Template_ID" = "DeleteTemplate_MasterByID"."KeyVal"
    RETURNING "Template_Master"."Template_ID"
$$;

CREATE FUNCTION "SelectTimeSheet_MasterByID"("KeyVal" integer) RETURNS SETOF "TimeSheet_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "TimeSheet_Master" WHERE "TSM_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertTimeSheet_MasterByID"("KeyVal" integer, "User_ID" integer, "SubmittedFromDate" timestamp, "CreateDate" timestamp) RETURNS TABLE("TSM_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "TimeSheet_Master" ("User_ID", "SubmittedFromDate", "CreateDate")
    VALUES ("InsertTimeSheet_MasterByID"."User_ID", "InsertTimeSheet_MasterByID"."SubmittedFromDate", "InsertTimeSheet_MasterByID"."CreateDate")
    RETURNING "TimeSheet_Master"."TSM_ID"
$$;

CREATE FUNCTION "UpdateTimeSheet_MasterByID"("KeyVal" integer, "User_ID" integer, "SubmittedFromDate" timestamp, "CreateDate" timestamp, "OKeyVal" integer, "OUser_ID" integer, "OSubmittedFromDate" timestamp, "OCreateDate" timestamp) RETURNS TABLE("TSM_ID" integer) LANGUAGE sql AS $$
    UPDATE "TimeSheet_Master" SET "User_ID" = "UpdateTimeSheet_MasterByID"."User_ID", "SubmittedFromDate" = "UpdateTimeSheet_MasterByID"."SubmittedFromDate", "CreateDate" = "UpdateTimeSheet_MasterByID"."CreateDate"
    WHERE "TimeSheet_Master"."TSM_ID" = "UpdateTimeSheet_MasterByID"."OKeyVal"
    RETURNING "TimeSheet_Master"."TSM_ID"
$$;

CREATE FUNCTION "DeleteTimeSheet_MasterByID"("KeyVal" integer) RETURNS TABLE("TSM_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "TimeSheet_Master" WHERE "TimeSheet_Master"."TSM_ID" = "DeleteTimeSheet_MasterByID"."KeyVal"
    RETURNING "TimeSheet_Master"."TSM_ID"
$$;

CREATE FUNCTION "SelectTimeSheet_RecordByID"("KeyVal" integer) RETURNS SETOF "TimeSheet_Record" LANGUAGE sql STABLE AS $$
    SELECT * FROM "TimeSheet_Record" WHERE "TSR_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertTimeSheet_RecordByID"("KeyVal" integer, "TaskMast_ID" integer, "TRT_ID" integer, "User_ID" integer, "TimeRecordDate" timestamp, "MinutesOnTask" integer, "CreateDate" timestamp, "Submitted" boolean) RETURNS TABLE("TSR_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "TimeSheet_Record" ("TaskMast_ID", "TRT_ID", "User_ID", "TimeRecordDate", "MinutesOnTask", "CreateDate", "Submitted")
    VALUES ("InsertTimeSheet_RecordByID"."TaskMast_ID", "InsertTimeSheet_RecordByID"."TRT_ID", "InsertTimeSheet_RecordByID"."User_ID", "InsertTimeSheet_RecordByID"."TimeRecordDate", "InsertTimeSheet_RecordByID"."MinutesOnTask", "InsertTimeSheet_RecordByID"."CreateDate", "InsertTimeSheet_RecordByID"."Submitted")
    RETURNING "TimeSheet_Record"."TSR_ID"
$$;

CREATE FUNCTION "UpdateTimeSheet_RecordByID"("KeyVal" integer, "TaskMast_ID" integer, "TRT_ID" integer, "User_ID" integer, "TimeRecordDate" timestamp, "MinutesOnTask" integer, "CreateDate" timestamp, "Submitted" boolean, "OKeyVal" integer, "OTaskMast_ID" integer, "OTRT_ID" integer, "OUser_ID" integer, "OTimeRecordDate" timestamp, "OMinutesOnTask" integer, "OCreateDate" timestamp, "OSubmitted" boolean) RETURNS TABLE("TSR_ID" integer) LANGUAGE sql AS $$
    UPDATE "TimeSheet_Record" SET "TaskMast_ID" = "UpdateTimeSheet_RecordByID"."TaskMast_ID", "TRT_ID" = "UpdateTimeSheet_RecordByID"."TRT_ID", "User_ID" = "UpdateTimeSheet_RecordByID"."User_ID", "TimeRecordDate" = "UpdateTimeSheet_RecordByID"."TimeRecordDate", "MinutesOnTask" = "UpdateTimeSheet_RecordByID"."MinutesOnTask", "CreateDate" = "UpdateTimeSheet_RecordByID"."CreateDate", "Submitted" = "UpdateTimeSheet_RecordByID"."Submitted"
    WHERE "TimeSheet_Record"."TSR_ID" = "UpdateTimeSheet_RecordByID"."OKeyVal"
    RETURNING "TimeSheet_Record"."TSR_ID"
$$;

CREATE FUNCTION "DeleteTimeSheet_RecordByID"("KeyVal" integer) RETURNS TABLE("TSR_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "TimeSheet_Record" WHERE "TimeSheet_Record"."TSR_ID" = "DeleteTimeSheet_RecordByID"."KeyVal"
    RETURNING "TimeSheet_Record"."TSR_ID"
$$;

CREATE FUNCTION "SelectTimeSheet_Record_TypeByID"("KeyVal" integer) RETURNS SETOF "TimeSheet_Record_Type" LANGUAGE sql STABLE AS $$
    SELECT * FROM "TimeSheet_Record_Type" WHERE "TRT_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertTimeSheet_Record_TypeByID"("KeyVal" integer, "TypeDescription" text, "FwdPost" boolean, "ExpiryDate" timestamp) RETURNS TABLE("TRT_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "TimeSheet_Record_Type" ("TypeDescription", "FwdPost", "ExpiryDate")
    VALUES ("InsertTimeSheet_Record_TypeByID"."TypeDescription", "InsertTimeSheet_Record_TypeByID"."FwdPost", "InsertTimeSheet_Record_TypeByID"."ExpiryDate")
    RETURNING "TimeSheet_Record_Type"."TRT_ID"
$$;

CREATE FUNCTION "UpdateTimeSheet_Record_TypeByID"("KeyVal" integer, "TypeDescription" text, "FwdPost" boolean, "ExpiryDate" timestamp, "OKeyVal" integer, "OTypeDescription" text, "OFwdPost" boolean, "OExpiryDate" timestamp) RETURNS TABLE("TRT_ID" integer) LANGUAGE sql AS $$
    UPDATE "TimeSheet_Record_Type" SET "TypeDescription" = "UpdateTimeSheet_Record_TypeByID"."TypeDescription", "FwdPost" = "UpdateTimeSheet_Record_TypeByID"."FwdPost", "ExpiryDate" = "UpdateTimeSheet_Record_TypeByID"."ExpiryDate"
    WHERE "TimeSheet_Record_Type"."TRT_ID" = "UpdateTimeSheet_Record_TypeByID"."OKeyVal"
    RETURNING "TimeSheet_Record_Type"."TRT_ID"
$$;

CREATE FUNCTION "DeleteTimeSheet_Record_TypeByID"("KeyVal" integer) RETURNS TABLE("TRT_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "TimeSheet_Record_Type" WHERE "TimeSheet_Record_Type"."TRT_ID" = "DeleteTimeSheet_Record_TypeByID"."KeyVal"
    RETURNING "TimeSheet_Record_Type"."TRT_ID"
$$;

CREATE FUNCTION "SelectTitleByID"("KeyVal" integer) RETURNS SETOF "Title" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Title" WHERE "Title_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertTitleByID"("KeyVal" integer, "TitleDesc" text) RETURNS TABLE("Title_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Title" ("TitleDesc")
    VALUES ("InsertTitleByID"."TitleDesc")
    RETURNING "Title"."Title_ID"
$$;

CREATE FUNCTION "UpdateTitleByID"("KeyVal" integer, "TitleDesc" text, "OKeyVal" integer, "OTitleDesc" text) RETURNS TABLE("Title_ID" integer) LANGUAGE sql AS $$
    UPDATE "Title" SET "TitleDesc" = "UpdateTitleByID"."TitleDesc"
    WHERE "Title"."Title_ID" = "UpdateTitleByID"."OKeyVal"
    RETURNING "Title"."Title_ID"
$$;

CREATE FUNCTION "DeleteTitleByID"("KeyVal" integer) RETURNS TABLE("Title_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Title" WHERE "Title"."Title_ID" = "DeleteTitleByID"."KeyVal"
    RETURNING "Title"."Title_ID"
$$;

CREATE FUNCTION "SelectAddressByID"("KeyVal" integer) RETURNS SETOF "Address" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Address" WHERE "Address_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertAddressByID"("KeyVal" integer, "Contact_ID" integer, "OwnerUser_ID" integer, "Business_ID" integer, "AddType_ID" integer, "POBox" text, "StreetNumber" text, "NumberSuffix" text, "StreetName" text, "StreetType" text, "StreetDirection" text, "BuildingType" text, "MinorMunicipality" text, "MajorMunicipality" text, "GoverningDistrict" text, "PostalArea" text, "Country_ID" integer, "Phone" text, "Fax" text, "Mobile" text, "Email" text, "Website" text, "Twitter" text, "Skype" text, "LinkedIn" text, "Facebook" text, "IsPrimaryAddress" boolean, "IsPrimaryMobile" boolean, "IsPrimaryPhone" boolean, "IsPrimaryEmail" boolean, "IsPrimaryFax" boolean, "IsPrimarySkype" boolean, "User_ID" integer, "Create_Date" timestamp, "Date_MovedIn" timestamp) RETURNS TABLE("Address_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Address" ("Contact_ID", "OwnerUser_ID", "Business_ID", "AddType_ID", "POBox", "StreetNumber", "NumberSuffix", "StreetName", "StreetType", "StreetDirection", "BuildingType", "MinorMunicipality", "MajorMunicipality", "GoverningDistrict", "PostalArea", "Country_ID", "Phone", "Fax", "Mobile", "Email", "Website", "Twitter", "Skype", "LinkedIn", "Facebook", "IsPrimaryAddress", "IsPrimaryMobile", "IsPrimaryPhone", "IsPrimaryEmail", "IsPrimaryFax", "IsPrimarySkype", "User_ID", "Create_Date", "Date_MovedIn")
    VALUES ("InsertAddressByID"."Contact_ID", "InsertAddressByID"."OwnerUser_ID", "InsertAddressByID"."Business_ID", "InsertAddressByID"."AddType_ID", "InsertAddressByID"."POBox", "InsertAddressByID"."StreetNumber", "InsertAddressByID"."NumberSuffix", "InsertAddressByID"."StreetName", "InsertAddressByID"."StreetType", "InsertAddressByID"."StreetDirection", "InsertAddressByID"."BuildingType", "InsertAddressByID"."MinorMunicipality", "InsertAddressByID"."MajorMunicipality", "InsertAddressByID"."GoverningDistrict", "InsertAddressByID"."PostalArea", "InsertAddressByID"."Country_ID", "InsertAddressByID"."Phone", "InsertAddressByID"."Fax", "InsertAddressByID"."Mobile", "InsertAddressByID"."Email", "InsertAddressByID"."Website", "InsertAddressByID"."Twitter", "InsertAddressByID"."Skype", "InsertAddressByID"."LinkedIn", "InsertAddressByID"."Facebook", "InsertAddressByID"."IsPrimaryAddress", "InsertAddressByID"."IsPrimaryMobile", "InsertAddressByID"."IsPrimaryPhone", "InsertAddressByID"."IsPrimaryEmail", "InsertAddressByID"."IsPrimaryFax", "InsertAddressByID"."IsPrimarySkype", "InsertAddressByID"."User_ID", "InsertAddressByID"."Create_Date", "InsertAddressByID"."Date_MovedIn")
    RETURNING "Address"."Address_ID"
$$;

CREATE FUNCTION "UpdateAddressByID"("KeyVal" integer, "Contact_ID" integer, "OwnerUser_ID" integer, "Business_ID" integer, "AddType_ID" integer, "POBox" text, "StreetNumber" text, "NumberSuffix" text, "StreetName" text, "StreetType" text, "StreetDirection" text, "BuildingType" text, "MinorMunicipality" text, "MajorMunicipality" text, "GoverningDistrict" text, "PostalArea" text, "Country_ID" integer, "Phone" text, "Fax" text, "Mobile" text, "Email" text, "Website" text, "Twitter" text, "Skype" text, "LinkedIn" text, "Facebook" text, "IsPrimaryAddress" boolean, "IsPrimaryMobile" boolean, "IsPrimaryPhone" boolean, "IsPrimaryEmail" boolean, "IsPrimaryFax" boolean, "IsPrimarySkype" boolean, "User_ID" integer, "Create_Date" timestamp, "Date_MovedIn" timestamp, "OKeyVal" integer, "OContact_ID" integer, "OOwnerUser_ID" integer, "OBusiness_ID" integer, "OAddType_ID" integer, "OPOBox" text, "OStreetNumber" text, "ONumberSuffix" text, "OStreetName" text, "OStreetType" text, "OStreetDirection" text, "OBuildingType" text, "OMinorMunicipality" text, "OMajorMunicipality" text, "OGoverningDistrict" text, "OPostalArea" text, "OCountry_ID" integer, "OPhone" text, "OFax" text, "OMobile" text, "OEmail" text, "OWebsite" text, "OTwitter" text, "OSkype" text, "OLinkedIn" text, "OFacebook" text, "OIsPrimaryAddress" boolean, "OIsPrimaryMobile" boolean, "OIsPrimaryPhone" boolean, "OIsPrimaryEmail" boolean, "OIsPrimaryFax" boolean, "OIsPrimarySkype" boolean, "OUser_ID" integer, "OCreate_Date" timestamp, "ODate_MovedIn" timestamp) RETURNS TABLE("Address_ID" integer) LANGUAGE sql AS $$
    UPDATE "Address" SET "Contact_ID" = "UpdateAddressByID"."Contact_ID", "OwnerUser_ID" = "UpdateAddressByID"."OwnerUser_ID", "Business_ID" = "UpdateAddressByID"."Business_ID", "AddType_ID" = "UpdateAddressByID"."AddType_ID", "POBox" = "UpdateAddressByID"."POBox", "StreetNumber" = "UpdateAddressByID"."StreetNumber", "NumberSuffix" = "UpdateAddressByID"."NumberSuffix", "StreetName" = "UpdateAddressByID"."StreetName", "StreetType" = "UpdateAddressByID"."StreetType", "StreetDirection" = "UpdateAddressByID"."StreetDirection", "BuildingType" = "UpdateAddressByID"."BuildingType", "MinorMunicipality" = "UpdateAddressByID"."MinorMunicipality", "MajorMunicipality" = "UpdateAddressByID"."MajorMunicipality", "GoverningDistrict" = "UpdateAddressByID"."GoverningDistrict", "PostalArea" = "UpdateAddressByID"."PostalArea", "Country_ID" = "UpdateAddressByID"."Country_ID", "Phone" = "UpdateAddressByID"."Phone", "Fax" = "UpdateAddressByID"."Fax", "Mobile" = "UpdateAddressByID"."Mobile", "Email" = "UpdateAddressByID"."Email", "Website" = "UpdateAddressByID"."Website", "Twitter" = "UpdateAddressByID"."Twitter", "Skype" = "UpdateAddressByID"."Skype", "LinkedIn" = "UpdateAddressByID"."LinkedIn", "Facebook" = "UpdateAddressByID"."Facebook", "IsPrimaryAddress" = "UpdateAddressByID"."IsPrimaryAddress", "IsPrimaryMobile" = "UpdateAddressByID"."IsPrimaryMobile", "IsPrimaryPhone" = "UpdateAddressByID"."IsPrimaryPhone", "IsPrimaryEmail" = "UpdateAddressByID"."IsPrimaryEmail", "IsPrimaryFax" = "UpdateAddressByID"."IsPrimaryFax", "IsPrimarySkype" = "UpdateAddressByID"."IsPrimarySkype", "User_ID" = "UpdateAddressByID"."User_ID", "Create_Date" = "UpdateAddressByID"."Create_Date", "Date_MovedIn" = "UpdateAddressByID"."Date_MovedIn"
    WHERE "Address"."Address_ID" = "UpdateAddressByID"."OKeyVal"
    RETURNING "Address"."Address_ID"
$$;

CREATE FUNCTION "DeleteAddressByID"("KeyVal" integer) RETURNS TABLE("Address_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Address" WHERE "Address"."Address_ID" = "DeleteAddressByID"."KeyVal"
    RETURNING "Address"."Address_ID"
$$;

CREATE FUNCTION "SelectUser_ActivityByID"("KeyVal" integer) RETURNS SETOF "User_Activity" LANGUAGE sql STABLE AS $$
    SELECT * FROM "User_Activity" WHERE "UA_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertUser_ActivityByID"("KeyVal" integer, "User_ID" integer, "Role_ID" integer, "AM_ID" integer, "TotalPerformed" integer, "TotalTime" integer, "TotalOutcome" integer) RETURNS TABLE("UA_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "User_Activity" ("User_ID", "Role_ID", "AM_ID", "TotalPerformed", "TotalTime", "TotalOutcome")
    VALUES ("InsertUser_ActivityByID"."User_ID", "InsertUser_ActivityByID"."Role_ID", "InsertUser_ActivityByID"."AM_ID", "InsertUser_ActivityByID"."TotalPerformed", "InsertUser_ActivityByID"."TotalTime", "InsertUser_ActivityByID"."TotalOutcome")
    RETURNING "User_Activity"."UA_ID"
$$;

CREATE FUNCTION "UpdateUser_ActivityByID"("KeyVal" integer, "User_ID" integer, "Role_ID" integer, "AM_ID" integer, "TotalPerformed" integer, "TotalTime" integer, "TotalOutcome" integer, "OKeyVal" integer, "OUser_ID" integer, "ORole_ID" integer, "OAM_ID" integer, "OTotalPerformed" integer, "OTotalTime" integer, "OTotalOutcome" integer) RETURNS TABLE("UA_ID" integer) LANGUAGE sql AS $$
    UPDATE "User_Activity" SET "User_ID" = "UpdateUser_ActivityByID"."User_ID", "Role_ID" = "UpdateUser_ActivityByID"."Role_ID", "AM_ID" = "UpdateUser_ActivityByID"."AM_ID", "TotalPerformed" = "UpdateUser_ActivityByID"."TotalPerformed", "TotalTime" = "UpdateUser_ActivityByID"."TotalTime", "TotalOutcome" = "UpdateUser_ActivityByID"."TotalOutcome"
    WHERE "User_Activity"."UA_ID" = "UpdateUser_ActivityByID"."OKeyVal"
    RETURNING "User_Activity"."UA_ID"
$$;

CREATE FUNCTION "DeleteUser_ActivityByID"("KeyVal" integer) RETURNS TABLE("UA_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "User_Activity" WHERE "User_Activity"."UA_ID" = "DeleteUser_ActivityByID"."KeyVal"
    RETURNING "User_Activity"."UA_ID"
$$;

CREATE FUNCTION "SelectUser_Docking_ControlsByID"("KeyVal" integer) RETURNS SETOF "User_Docking_Controls" LANGUAGE sql STABLE AS $$
    SELECT * FROM "User_Docking_Controls" WHERE "UC_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertUser_Docking_ControlsByID"("KeyVal" integer, "Dock_ID" integer, "Control_ID" integer) RETURNS TABLE("UC_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "User_Docking_Controls" ("Dock_ID", "Control_ID")
    VALUES ("InsertUser_Docking_ControlsByID"."Dock_ID", "InsertUser_Docking_ControlsByID"."Control_ID")
    RETURNING "User_Docking_Controls"."UC_ID"
$$;

CREATE FUNCTION "UpdateUser_Docking_ControlsByID"("KeyVal" integer, "Dock_ID" integer, "Control_ID" integer, "OKeyVal" integer, "ODock_ID" integer, "OControl_ID" integer) RETURNS TABLE("UC_ID" integer) LANGUAGE sql AS $$
    UPDATE "User_Docking_Controls" SET "Dock_ID" = "UpdateUser_Docking_ControlsByID"."Dock_ID", "Control_ID" = "UpdateUser_Docking_ControlsByID"."Control_ID"
    WHERE "User_Docking_Controls"."UC_ID" = "UpdateUser_Docking_ControlsByID"."OKeyVal"
    RETURNING "User_Docking_Controls"."UC_ID"
$$;

CREATE FUNCTION "DeleteUser_Docking_ControlsByID"("KeyVal" integer) RETURNS TABLE("UC_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "User_Docking_Controls" WHERE "User_Docking_Controls"."UC_ID" = "DeleteUser_Docking_ControlsByID"."KeyVal"
    RETURNING "User_Docking_Controls"."UC_ID"
$$;

CREATE FUNCTION "SelectUser_FilterByID"("KeyVal" integer) RETURNS SETOF "User_Filter" LANGUAGE sql STABLE AS $$
    SELECT * FROM "User_Filter" WHERE "UF_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertUser_FilterByID"("KeyVal" integer, "User_ID" integer, "FilterCode" text, "FilterObject" text, "Description" text, "DefaultYN" boolean) RETURNS TABLE("UF_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "User_Filter" ("User_ID", "FilterCode", "FilterObject", "Description", "DefaultYN")
    VALUES ("InsertUser_FilterByID"."User_ID", "InsertUser_FilterByID"."FilterCode", "InsertUser_FilterByID"."FilterObject", "InsertUser_FilterByID"."Description", "InsertUser_FilterByID"."DefaultYN")
    RETURNING "User_Filter"."UF_ID"
$$;

CREATE FUNCTION "UpdateUser_FilterByID"("KeyVal" integer, "User_ID" integer, "FilterCode" text, "FilterObject" text, "Description" text, "DefaultYN" boolean, "OKeyVal" integer, "OUser_ID" integer, "OFilterCode" text, "OFilterObject" text, "ODescription" text, "ODefaultYN" boolean) RETURNS TABLE("UF_ID" integer) LANGUAGE sql AS $$
    UPDATE "User_Filter" SET "User_ID" = "UpdateUser_FilterByID"."User_ID", "FilterCode" = "UpdateUser_FilterByID"."FilterCode", "FilterObject" = "UpdateUser_FilterByID"."FilterObject", "Description" = "UpdateUser_FilterByID"."Description", "DefaultYN" = "UpdateUser_FilterByID"."DefaultYN"
    WHERE "User_Filter"."UF_ID" = "UpdateUser_FilterByID"."OKeyVal"
    RETURNING "User_Filter"."UF_ID"
$$;

CREATE FUNCTION "DeleteUser_FilterByID"("KeyVal" integer) RETURNS TABLE("UF_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "User_Filter" WHERE "User_Filter"."UF_ID" = "DeleteUser_FilterByID"."KeyVal"
    RETURNING "User_Filter"."UF_ID"
$$;

CREATE FUNCTION "SelectUser_LocationByID"("KeyVal" integer) RETURNS SETOF "User_Location" LANGUAGE sql STABLE AS $$
    SELECT * FROM "User_Location" WHERE "UserLoc_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertUser_LocationByID"("KeyVal" integer, "User_ID" integer, "Latitude" numeric, "Longitude" numeric, "Altitude" numeric) RETURNS TABLE("UserLoc_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "User_Location" ("User_ID", "Latitude", "Longitude", "Altitude")
    VALUES ("InsertUser_LocationByID"."User_ID", "InsertUser_LocationByID"."Latitude", "InsertUser_LocationByID"."Longitude", "InsertUser_LocationByID"."Altitude")
    RETURNING "User_Location"."UserLoc_ID"
$$;

CREATE FUNCTION "UpdateUser_LocationByID"("KeyVal" integer, "User_ID" integer, "Latitude" numeric, "Longitude" numeric, "Altitude" numeric, "OKeyVal" integer, "OUser_ID" integer, "OLatitude" numeric, "OLongitude" numeric, "OAltitude" numeric) RETURNS TABLE("UserLoc_ID" integer) LANGUAGE sql AS $$
    UPDATE "User_Location" SET "User_ID" = "UpdateUser_LocationByID"."User_ID", "Latitude" = "UpdateUser_LocationByID"."Latitude", "Longitude" = "UpdateUser_LocationByID"."Longitude", "Altitude" = "UpdateUser_LocationByID"."Altitude"
    WHERE "User_Location"."UserLoc_ID" = "UpdateUser_LocationByID"."OKeyVal"
    RETURNING "User_Location"."UserLoc_ID"
$$;

CREATE FUNCTION "DeleteUser_LocationByID"("KeyVal" integer) RETURNS TABLE("UserLoc_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "User_Location" WHERE "User_Location"."UserLoc_ID" = "DeleteUser_LocationByID"."KeyVal"
    RETURNING "User_Location"."UserLoc_ID"
$$;

CREATE FUNCTION "SelectUser_MasterByID"("KeyVal" integer) RETURNS SETOF "User_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "User_Master" WHERE "User_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertUser_MasterByID"("KeyVal" integer, "UserCode" text, "LastName" text, "FirstName" text, "PreferredName" text, "LoginName" text, "MaxHighPriorityTasks" integer, "MaxTasks" integer, "LM_ID" integer, "Cost" numeric, "IsStudioLicenced" boolean, "IsProcMonitorLicenced" boolean, "UserContact_ID" integer) RETURNS TABLE("User_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "User_Master" ("UserCode", "LastName", "FirstName", "PreferredName", "LoginName", "MaxHighPriorityTasks", "MaxTasks", "LM_ID", "Cost", "IsStudioLicenced", "IsProcMonitorLicenced", "UserContact_ID")
    VALUES ("InsertUser_MasterByID"."UserCode", "InsertUser_MasterByID"."LastName", "InsertUser_MasterByID"."FirstName", "InsertUser_MasterByID"."PreferredName", "InsertUser_MasterByID"."LoginName", "InsertUser_MasterByID"."MaxHighPriorityTasks", "InsertUser_MasterByID"."MaxTasks", "InsertUser_MasterByID"."LM_ID", "InsertUser_MasterByID"."Cost", "InsertUser_MasterByID"."IsStudioLicenced", "InsertUser_MasterByID"."IsProcMonitorLicenced", "InsertUser_MasterByID"."UserContact_ID")
    RETURNING "User_Master"."User_ID"
$$;

CREATE FUNCTION "UpdateUser_MasterByID"("KeyVal" integer, "UserCode" text, "LastName" text, "FirstName" text, "PreferredName" text, "LoginName" text, "MaxHighPriorityTasks" integer, "MaxTasks" integer, "LM_ID" integer, "Cost" numeric, "IsStudioLicenced" boolean, "IsProcMonitorLicenced" boolean, "UserContact_ID" integer, "OKeyVal" integer, "OUserCode" text, "OLastName" text, "OFirstName" text, "OPreferredName" text, "OLoginName" text, "OMaxHighPriorityTasks" integer, "OMaxTasks" integer, "OLM_ID" integer, "OCost" numeric, "OIsStudioLicenced" boolean, "OIsProcMonitorLicenced" boolean, "OUserContact_ID" integer) RETURNS TABLE("User_ID" integer) LANGUAGE sql AS $$
    UPDATE "User_Master" SET "UserCode" = "UpdateUser_MasterByID"."UserCode", "LastName" = "UpdateUser_MasterByID"."LastName", "FirstName" = "UpdateUser_MasterByID"."FirstName", "PreferredName" = "UpdateUser_MasterByID"."PreferredName", "LoginName" = "UpdateUser_MasterByID"."LoginName", "MaxHighPriorityTasks" = "UpdateUser_MasterByID"."MaxHighPriorityTasks", "MaxTasks" = "UpdateUser_MasterByID"."MaxTasks", "LM_ID" = "UpdateUser_MasterByID"."LM_ID", "Cost" = "UpdateUser_MasterByID"."Cost", "IsStudioLicenced" = "UpdateUser_MasterByID"."IsStudioLicenced", "IsProcMonitorLicenced" = "UpdateUser_MasterByID"."IsProcMonitorLicenced", "UserContact_ID" = "UpdateUser_MasterByID"."UserContact_ID"
    WHERE "User_Master"."User_ID" = "UpdateUser_MasterByID"."OKeyVal"
    RETURNING "User_Master"."User_ID"
$$;

CREATE FUNCTION "DeleteUser_MasterByID"("KeyVal" integer) RETURNS TABLE("User_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "User_Master" WHERE "User_Master"."User_ID" = "DeleteUser_MasterByID"."KeyVal"
    RETURNING "User_Master"."User_ID"
$$;

CREATE FUNCTION "SelectUser_PreferencesByID"("KeyVal" integer) RETURNS SETOF "User_Preferences" LANGUAGE sql STABLE AS $$
    SELECT * FROM "User_Preferences" WHERE "UP_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertUser_PreferencesByID"("KeyVal" integer, "User_ID" integer, "DocEdit_ID" integer) RETURNS TABLE("UP_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "User_Preferences" ("User_ID", "DocEdit_ID")
    VALUES ("InsertUser_PreferencesByID"."User_ID", "InsertUser_PreferencesByID"."DocEdit_ID")
    RETURNING "User_Preferences"."UP_ID"
$$;

CREATE FUNCTION "UpdateUser_PreferencesByID"("KeyVal" integer, "User_ID" integer, "DocEdit_ID" integer, "OKeyVal" integer, "OUser_ID" integer, "ODocEdit_ID" integer) RETURNS TABLE("UP_ID" integer) LANGUAGE sql AS $$
    UPDATE "User_Preferences" SET "User_ID" = "UpdateUser_PreferencesByID"."User_ID", "DocEdit_ID" = "UpdateUser_PreferencesByID"."DocEdit_ID"
    WHERE "User_Preferences"."UP_ID" = "UpdateUser_PreferencesByID"."OKeyVal"
    RETURNING "User_Preferences"."UP_ID"
$$;

CREATE FUNCTION "DeleteUser_PreferencesByID"("KeyVal" integer) RETURNS TABLE("UP_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "User_Preferences" WHERE "User_Preferences"."UP_ID" = "DeleteUser_PreferencesByID"."KeyVal"
    RETURNING "User_Preferences"."UP_ID"
$$;

CREATE FUNCTION "SelectWorkflow_Event_TriggerByID"("KeyVal" integer) RETURNS SETOF "Workflow_Event_Trigger" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Workflow_Event_Trigger" WHERE "Event_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertWorkflow_Event_TriggerByID"("KeyVal" integer, "EventCode" text, "EventKey" text, "Description" text) RETURNS TABLE("Event_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Workflow_Event_Trigger" ("EventCode", "EventKey", "Description")
    VALUES ("InsertWorkflow_Event_TriggerByID"."EventCode", "InsertWorkflow_Event_TriggerByID"."EventKey", "InsertWorkflow_Event_TriggerByID"."Description")
    RETURNING "Workflow_Event_Trigger"."Event_ID"
$$;

CREATE FUNCTION "UpdateWorkflow_Event_TriggerByID"("KeyVal" integer, "EventCode" text, "EventKey" text, "Description" text, "OKeyVal" integer, "OEventCode" text, "OEventKey" text, "ODescription" text) RETURNS TABLE("Event_ID" integer) LANGUAGE sql AS $$
    UPDATE "Workflow_Event_Trigger" SET "EventCode" = "UpdateWorkflow_Event_TriggerByID"."EventCode", "EventKey" = "UpdateWorkflow_Event_TriggerByID"."EventKey", "Description" = "UpdateWorkflow_Event_TriggerByID"."Description"
    WHERE "Workflow_Event_Trigger"."Event_ID" = "UpdateWorkflow_Event_TriggerByID"."OKeyVal"
    RETURNING "Workflow_Event_Trigger"."Event_ID"
$$;

CREATE FUNCTION "DeleteWorkflow_Event_TriggerByID"("KeyVal" integer) RETURNS TABLE("Event_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Workflow_Event_Trigger" WHERE "Workflow_Event_Trigger"."Event_ID" = "DeleteWorkflow_Event_TriggerByID"."KeyVal"
    RETURNING "Workflow_Event_Trigger"."Event_ID"
$$;

CREATE FUNCTION "SelectWorkflow_Event_TypeByID"("KeyVal" integer) RETURNS SETOF "Workflow_Event_Type" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Workflow_Event_Type" WHERE "WET_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertWorkflow_Event_TypeByID"("KeyVal" integer, "EventDesc" text) RETURNS TABLE("WET_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Workflow_Event_Type" ("EventDesc")
    VALUES ("InsertWorkflow_Event_TypeByID"."EventDesc")
    RETURNING "Workflow_Event_Type"."WET_ID"
$$;

CREATE FUNCTION "UpdateWorkflow_Event_TypeByID"("KeyVal" integer, "EventDesc" text, "OKeyVal" integer, "OEventDesc" text) RETURNS TABLE("WET_ID" integer) LANGUAGE sql AS $$
    UPDATE "Workflow_Event_Type" SET "EventDesc" = "UpdateWorkflow_Event_TypeByID"."EventDesc"
    WHERE "Workflow_Event_Type"."WET_ID" = "UpdateWorkflow_Event_TypeByID"."OKeyVal"
    RETURNING "Workflow_Event_Type"."WET_ID"
$$;

CREATE FUNCTION "DeleteWorkflow_Event_TypeByID"("KeyVal" integer) RETURNS TABLE("WET_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Workflow_Event_Type" WHERE "Workflow_Event_Type"."WET_ID" = "DeleteWorkflow_Event_TypeByID"."KeyVal"
    RETURNING "Workflow_Event_Type"."WET_ID"
$$;

CREATE FUNCTION "SelectWorkflow_InstanceByID"("KeyVal" integer) RETURNS SETOF "Workflow_Instance" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Workflow_Instance" WHERE "WI_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertWorkflow_InstanceByID"("KeyVal" integer, "WM_ID" integer, "WorkflowXml" text, "Status" text, "Create_Date" timestamp, "Date_Last_Modified" timestamp, "IsSuspended" boolean, "IsLoaded" boolean, "IsCancelled" boolean, "RetryCount" integer, "WorkflowBin" bytea) RETURNS TABLE("WI_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Workflow_Instance" ("WM_ID", "WorkflowXml", "Status", "Create_Date", "Date_Last_Modified", "IsSuspended", "IsLoaded", "IsCancelled", "RetryCount", "WorkflowBin")
    VALUES ("InsertWorkflow_InstanceByID"."WM_ID", "InsertWorkflow_InstanceByID"."WorkflowXml", "InsertWorkflow_InstanceByID"."Status", "InsertWorkflow_InstanceByID"."Create_Date", "InsertWorkflow_InstanceByID"."Date_Last_Modified", "InsertWorkflow_InstanceByID"."IsSuspended", "InsertWorkflow_InstanceByID"."IsLoaded", "InsertWorkflow_InstanceByID"."IsCancelled", "InsertWorkflow_InstanceByID"."RetryCount", "InsertWorkflow_InstanceByID"."WorkflowBin")
    RETURNING "Workflow_Instance"."WI_ID"
$$;

CREATE FUNCTION "UpdateWorkflow_InstanceByID"("KeyVal" integer, "WM_ID" integer, "WorkflowXml" text, "Status" text, "Create_Date" timestamp, "Date_Last_Modified" timestamp, "IsSuspended" boolean, "IsLoaded" boolean, "IsCancelled" boolean, "RetryCount" integer, "WorkflowBin" bytea, "OKeyVal" integer, "OWM_ID" integer, "OWorkflowXml" text, "OStatus" text, "OCreate_Date" timestamp, "ODate_Last_Modified" timestamp, "OIsSuspended" boolean, "OIsLoaded" boolean, "OIsCancelled" boolean, "ORetryCount" integer, "OWorkflowBin" bytea) RETURNS TABLE("WI_ID" integer) LANGUAGE sql AS $$
    UPDATE "Workflow_Instance" SET "WM_ID" = "UpdateWorkflow_InstanceByID"."WM_ID", "WorkflowXml" = "UpdateWorkflow_InstanceByID"."WorkflowXml", "Status" = "UpdateWorkflow_InstanceByID"."Status", "Create_Date" = "UpdateWorkflow_InstanceByID"."Create_Date", "Date_Last_Modified" = "UpdateWorkflow_InstanceByID"."Date_Last_Modified", "IsSuspended" = "UpdateWorkflow_InstanceByID"."IsSuspended", "IsLoaded" = "UpdateWorkflow_InstanceByID"."IsLoaded", "IsCancelled" = "UpdateWorkflow_InstanceByID"."IsCancelled", "RetryCount" = "UpdateWorkflow_InstanceByID"."RetryCount", "WorkflowBin" = "UpdateWorkflow_InstanceByID"."WorkflowBin"
    WHERE "Workflow_Instance"."WI_ID" = "UpdateWorkflow_InstanceByID"."OKeyVal"
    RETURNING "Workflow_Instance"."WI_ID"
$$;

CREATE FUNCTION "DeleteWorkflow_InstanceByID"("KeyVal" integer) RETURNS TABLE("WI_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Workflow_Instance" WHERE "Workflow_Instance"."WI_ID" = "DeleteWorkflow_InstanceByID"."KeyVal"
    RETURNING "Workflow_Instance"."WI_ID"
$$;

CREATE FUNCTION "SelectWorkflow_MasterByID"("KeyVal" integer) RETURNS SETOF "Workflow_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Workflow_Master" WHERE "WM_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertWorkflow_MasterByID"("KeyVal" integer, "WorkflowName" text, "WorkflowXml" text, "WorkflowDesc" text, "FilterBin" bytea, "RulesXml" text, "ManualParams" bytea, "GBinding_ID" integer, "CustomField_ID" integer, "Event_ID" integer, "Status" smallint, "Create_Date" timestamp, "DocGroup_ID" integer, "GM_ID" integer, "App_ID" integer, "WorkflowType" smallint) RETURNS TABLE("WM_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Workflow_Master" ("WorkflowName", "WorkflowXml", "WorkflowDesc", "FilterBin", "RulesXml", "ManualParams", "GBinding_ID", "CustomField_ID", "Event_ID", "Status", "Create_Date", "DocGroup_ID", "GM_ID", "App_ID", "WorkflowType")
    VALUES ("InsertWorkflow_MasterByID"."WorkflowName", "InsertWorkflow_MasterByID"."WorkflowXml", "InsertWorkflow_MasterByID"."WorkflowDesc", "InsertWorkflow_MasterByID"."FilterBin", "InsertWorkflow_MasterByID"."RulesXml", "InsertWorkflow_MasterByID"."ManualParams", "InsertWorkflow_MasterByID"."GBinding_ID", "InsertWorkflow_MasterByID"."CustomField_ID", "InsertWorkflow_MasterByID"."Event_ID", "InsertWorkflow_MasterByID"."Status", "InsertWorkflow_MasterByID"."Create_Date", "InsertWorkflow_MasterByID"."DocGroup_ID", "InsertWorkflow_MasterByID"."GM_ID", "InsertWorkflow_MasterByID"."App_ID", "InsertWorkflow_MasterByID"."WorkflowType")
    RETURNING "Workflow_Master"."WM_ID"
$$;

CREATE FUNCTION "UpdateWorkflow_MasterByID"("KeyVal" integer, "WorkflowName" text, "WorkflowXml" text, "WorkflowDesc" text, "FilterBin" bytea, "RulesXml" text, "ManualParams" bytea, "GBinding_ID" integer, "CustomField_ID" integer, "Event_ID" integer, "Status" smallint, "Create_Date" timestamp, "DocGroup_ID" integer, "GM_ID" integer, "App_ID" integer, "WorkflowType" smallint, "OKeyVal" integer, "OWorkflowName" text, "OWorkflowXml" text, "OWorkflowDesc" text, "OFilterBin" bytea, "ORulesXml" text, "OManualParams" bytea, "OGBinding_ID" integer, "OCustomField_ID" integer, "OEvent_ID" integer, "OStatus" smallint, "OCreate_Date" timestamp, "ODocGroup_ID" integer, "OGM_ID" integer, "OApp_ID" integer, "OWorkflowType" smallint) RETURNS TABLE("WM_ID" integer) LANGUAGE sql AS $$
    UPDATE "Workflow_Master" SET "WorkflowName" = "UpdateWorkflow_MasterByID"."WorkflowName", "WorkflowXml" = "UpdateWorkflow_MasterByID"."WorkflowXml", "WorkflowDesc" = "UpdateWorkflow_MasterByID"."WorkflowDesc", "FilterBin" = "UpdateWorkflow_MasterByID"."FilterBin", "RulesXml" = "UpdateWorkflow_MasterByID"."RulesXml", "ManualParams" = "UpdateWorkflow_MasterByID"."ManualParams", "GBinding_ID" = "UpdateWorkflow_MasterByID"."GBinding_ID", "CustomField_ID" = "UpdateWorkflow_MasterByID"."CustomField_ID", "Event_ID" = "UpdateWorkflow_MasterByID"."Event_ID", "Status" = "UpdateWorkflow_MasterByID"."Status", "Create_Date" = "UpdateWorkflow_MasterByID"."Create_Date", "DocGroup_ID" = "UpdateWorkflow_MasterByID"."DocGroup_ID", "GM_ID" = "UpdateWorkflow_MasterByID"."GM_ID", "App_ID" = "UpdateWorkflow_MasterByID"."App_ID", "WorkflowType" = "UpdateWorkflow_MasterByID"."WorkflowType"
    WHERE "Workflow_Master"."WM_ID" = "UpdateWorkflow_MasterByID"."OKeyVal"
    RETURNING "Workflow_Master"."WM_ID"
$$;

CREATE FUNCTION "DeleteWorkflow_MasterByID"("KeyVal" integer) RETURNS TABLE("WM_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Workflow_Master" WHERE "Workflow_Master"."WM_ID" = "DeleteWorkflow_MasterByID"."KeyVal"
    RETURNING "Workflow_Master"."WM_ID"
$$;

CREATE FUNCTION "SelectWorkflow_QueueByID"("KeyVal" integer) RETURNS SETOF "Workflow_Queue" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Workflow_Queue" WHERE "WQ_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertWorkflow_QueueByID"("KeyVal" integer, "WI_ID" integer, "TaskMast_ID" integer, "ActivityID" text, "BinFile" bytea) RETURNS TABLE("WQ_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Workflow_Queue" ("WI_ID", "TaskMast_ID", "ActivityID", "BinFile")
    VALUES ("InsertWorkflow_QueueByID"."WI_ID", "InsertWorkflow_QueueByID"."TaskMast_ID", "InsertWorkflow_QueueByID"."ActivityID", "InsertWorkflow_QueueByID"."BinFile")
    RETURNING "Workflow_Queue"."WQ_ID"
$$;

CREATE FUNCTION "UpdateWorkflow_QueueByID"("KeyVal" integer, "WI_ID" integer, "TaskMast_ID" integer, "ActivityID" text, "BinFile" bytea, "OKeyVal" integer, "OWI_ID" integer, "OTaskMast_ID" integer, "OActivityID" text, "OBinFile" bytea) RETURNS TABLE("WQ_ID" integer) LANGUAGE sql AS $$
    UPDATE "Workflow_Queue" SET "WI_ID" = "UpdateWorkflow_QueueByID"."WI_ID", "TaskMast_ID" = "UpdateWorkflow_QueueByID"."TaskMast_ID", "ActivityID" = "UpdateWorkflow_QueueByID"."ActivityID", "BinFile" = "UpdateWorkflow_QueueByID"."BinFile"
    WHERE "Workflow_Queue"."WQ_ID" = "UpdateWorkflow_QueueByID"."OKeyVal"
    RETURNING "Workflow_Queue"."WQ_ID"
$$;

CREATE FUNCTION "DeleteWorkflow_QueueByID"("KeyVal" integer) RETURNS TABLE("WQ_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Workflow_Queue" WHERE "Workflow_Queue"."WQ_ID" = "DeleteWorkflow_QueueByID"."KeyVal"
    RETURNING "Workflow_Queue"."WQ_ID"
$$;

CREATE FUNCTION "SelectAddress_TypeByID"("KeyVal" integer) RETURNS SETOF "Address_Type" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Address_Type" WHERE "AddType_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertAddress_TypeByID"("KeyVal" integer, "AddTypeCode" text, "AddTypeDesc" text) RETURNS TABLE("AddType_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Address_Type" ("AddTypeCode", "AddTypeDesc")
    VALUES ("InsertAddress_TypeByID"."AddTypeCode", "InsertAddress_TypeByID"."AddTypeDesc")
    RETURNING "Address_Type"."AddType_ID"
$$;

CREATE FUNCTION "UpdateAddress_TypeByID"("KeyVal" integer, "AddTypeCode" text, "AddTypeDesc" text, "OKeyVal" integer, "OAddTypeCode" text, "OAddTypeDesc" text) RETURNS TABLE("AddType_ID" integer) LANGUAGE sql AS $$
    UPDATE "Address_Type" SET "AddTypeCode" = "UpdateAddress_TypeByID"."AddTypeCode", "AddTypeDesc" = "UpdateAddress_TypeByID"."AddTypeDesc"
    WHERE "Address_Type"."AddType_ID" = "UpdateAddress_TypeByID"."OKeyVal"
    RETURNING "Address_Type"."AddType_ID"
$$;

CREATE FUNCTION "DeleteAddress_TypeByID"("KeyVal" integer) RETURNS TABLE("AddType_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Address_Type" WHERE "Address_Type"."AddType_ID" = "DeleteAddress_TypeByID"."KeyVal"
    RETURNING "Address_Type"."AddType_ID"
$$;

CREATE FUNCTION "SelectApplicationByID"("KeyVal" integer) RETURNS SETOF "Application" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Application" WHERE "App_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertApplicationByID"("KeyVal" integer, "AppName" text, "AppDesc" text, "Status" integer, "Ismokom" boolean, "PackageData" bytea, "PackageDate" timestamp, "WebServiceURL" text, "CallbackURL" text, "SecurityToken" uuid, "CreateDate" timestamp) RETURNS TABLE("App_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Application" ("AppName", "AppDesc", "Status", "Ismokom", "PackageData", "PackageDate", "WebServiceURL", "CallbackURL", "SecurityToken", "CreateDate")
    VALUES ("InsertApplicationByID"."AppName", "InsertApplicationByID"."AppDesc", "InsertApplicationByID"."Status", "InsertApplicationByID"."Ismokom", "InsertApplicationByID"."PackageData", "InsertApplicationByID"."PackageDate", "InsertApplicationByID"."WebServiceURL", "InsertApplicationByID"."CallbackURL", "InsertApplicationByID"."SecurityToken", "InsertApplicationByID"."CreateDate")
    RETURNING "Application"."App_ID"
$$;

CREATE FUNCTION "UpdateApplicationByID"("KeyVal" integer, "AppName" text, "AppDesc" text, "Status" integer, "Ismokom" boolean, "PackageData" bytea, "PackageDate" timestamp, "WebServiceURL" text, "CallbackURL" text, "SecurityToken" uuid, "CreateDate" timestamp, "OKeyVal" integer, "OAppName" text, "OAppDesc" text, "OStatus" integer, "OIsmokom" boolean, "OPackageData" bytea, "OPackageDate" timestamp, "OWebServiceURL" text, "OCallbackURL" text, "OSecurityToken" uuid, "OCreateDate" timestamp) RETURNS TABLE("App_ID" integer) LANGUAGE sql AS $$
    UPDATE "Application" SET "AppName" = "UpdateApplicationByID"."AppName", "AppDesc" = "UpdateApplicationByID"."AppDesc", "Status" = "UpdateApplicationByID"."Status", "Ismokom" = "UpdateApplicationByID"."Ismokom", "PackageData" = "UpdateApplicationByID"."PackageData", "PackageDate" = "UpdateApplicationByID"."PackageDate", "WebServiceURL" = "UpdateApplicationByID"."WebServiceURL", "CallbackURL" = "UpdateApplicationByID"."CallbackURL", "SecurityToken" = "UpdateApplicationByID"."SecurityToken", "CreateDate" = "UpdateApplicationByID"."CreateDate"
    WHERE "Application"."App_ID" = "UpdateApplicationByID"."OKeyVal"
    RETURNING "Application"."App_ID"
$$;

CREATE FUNCTION "DeleteApplicationByID"("KeyVal" integer) RETURNS TABLE("App_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Application" WHERE "Application"."App_ID" = "DeleteApplicationByID"."KeyVal"
    RETURNING "Application"."App_ID"
$$;

CREATE FUNCTION "SelectApplication_SettingByID"("KeyVal" integer) RETURNS SETOF "Application_Setting" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Application_Setting" WHERE "AppSetting_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertApplication_SettingByID"("KeyVal" integer, "AppSettingCode" text, "AppSettingValue" text, "AppSettingDesc" text) RETURNS TABLE("AppSetting_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Application_Setting" ("AppSettingCode", "AppSettingValue", "AppSettingDesc")
    VALUES ("InsertApplication_SettingByID"."AppSettingCode", "InsertApplication_SettingByID"."AppSettingValue", "InsertApplication_SettingByID"."AppSettingDesc")
    RETURNING "Application_Setting"."AppSetting_ID"
$$;

CREATE FUNCTION "UpdateApplication_SettingByID"("KeyVal" integer, "AppSettingCode" text, "AppSettingValue" text, "AppSettingDesc" text, "OKeyVal" integer, "OAppSettingCode" text, "OAppSettingValue" text, "OAppSettingDesc" text) RETURNS TABLE("AppSetting_ID" integer) LANGUAGE sql AS $$
    UPDATE "Application_Setting" SET "AppSettingCode" = "UpdateApplication_SettingByID"."AppSettingCode", "AppSettingValue" = "UpdateApplication_SettingByID"."AppSettingValue", "AppSettingDesc" = "UpdateApplication_SettingByID"."AppSettingDesc"
    WHERE "Application_Setting"."AppSetting_ID" = "UpdateApplication_SettingByID"."OKeyVal"
    RETURNING "Application_Setting"."AppSetting_ID"
$$;

CREATE FUNCTION "DeleteApplication_SettingByID"("KeyVal" integer) RETURNS TABLE("AppSetting_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Application_Setting" WHERE "Application_Setting"."AppSetting_ID" = "DeleteApplication_SettingByID"."KeyVal"
    RETURNING "Application_Setting"."AppSetting_ID"
$$;

CREATE FUNCTION "SelectAttachment_MasterByID"("KeyVal" integer) RETURNS SETOF "Attachment_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Attachment_Master" WHERE "ATM_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertAttachment_MasterByID"("KeyVal" integer, "Attachment" bytea, "Filename" text, "Description" text, "Extension" text, "IsLocked" boolean, "LockUser_ID" integer, "LockDate" timestamp, "Contact_ID" integer, "Client_ID" integer, "OwnerUser_ID" integer, "Business_ID" integer, "TaskMast_ID" integer, "User_ID" integer, "CreateDate" timestamp, "GM_ID" integer) RETURNS TABLE("ATM_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Attachment_Master" ("Attachment", "Filename", "Description", "Extension", "IsLocked", "LockUser_ID", "LockDate", "Contact_ID", "Client_ID", "OwnerUser_ID", "Business_ID", "TaskMast_ID", "User_ID", "CreateDate", "GM_ID")
    VALUES ("InsertAttachment_MasterByID"."Attachment", "InsertAttachment_MasterByID"."Filename", "InsertAttachment_MasterByID"."Description", "InsertAttachment_MasterByID"."Extension", "InsertAttachment_MasterByID"."IsLocked", "InsertAttachment_MasterByID"."LockUser_ID", "InsertAttachment_MasterByID"."LockDate", "InsertAttachment_MasterByID"."Contact_ID", "InsertAttachment_MasterByID"."Client_ID", "InsertAttachment_MasterByID"."OwnerUser_ID", "InsertAttachment_MasterByID"."Business_ID", "InsertAttachment_MasterByID"."TaskMast_ID", "InsertAttachment_MasterByID"."User_ID", "InsertAttachment_MasterByID"."CreateDate", "InsertAttachment_MasterByID"."GM_ID")
    RETURNING "Attachment_Master"."ATM_ID"
$$;

CREATE FUNCTION "UpdateAttachment_MasterByID"("KeyVal" integer, "Attachment" bytea, "Filename" text, "Description" text, "Extension" text, "IsLocked" boolean, "LockUser_ID" integer, "LockDate" timestamp, "Contact_ID" integer, "Client_ID" integer, "OwnerUser_ID" integer, "Business_ID" integer, "TaskMast_ID" integer, "User_ID" integer, "CreateDate" timestamp, "GM_ID" integer, "OKeyVal" integer, "OAttachment" bytea, "OFilename" text, "ODescription" text, "OExtension" text, "OIsLocked" boolean, "OLockUser_ID" integer, "OLockDate" timestamp, "OContact_ID" integer, "OClient_ID" integer, "OOwnerUser_ID" integer, "OBusiness_ID" integer, "OTaskMast_ID" integer, "OUser_ID" integer, "OCreateDate" timestamp, "OGM_ID" integer) RETURNS TABLE("ATM_ID" integer) LANGUAGE sql AS $$
    UPDATE "Attachment_Master" SET "Attachment" = "UpdateAttachment_MasterByID"."Attachment", "Filename" = "UpdateAttachment_MasterByID"."Filename", "Description" = "UpdateAttachment_MasterByID"."Description", "Extension" = "UpdateAttachment_MasterByID"."Extension", "IsLocked" = "UpdateAttachment_MasterByID"."IsLocked", "LockUser_ID" = "UpdateAttachment_MasterByID"."LockUser_ID", "LockDate" = "UpdateAttachment_MasterByID"."LockDate", "Contact_ID" = "UpdateAttachment_MasterByID"."Contact_ID", "Client_ID" = "UpdateAttachment_MasterByID"."Client_ID", "OwnerUser_ID" = "UpdateAttachment_MasterByID"."OwnerUser_ID", "Business_ID" = "UpdateAttachment_MasterByID"."Business_ID", "TaskMast_ID" = "UpdateAttachment_MasterByID"."TaskMast_ID", "User_ID" = "UpdateAttachment_MasterByID"."User_ID", "CreateDate" = "UpdateAttachment_MasterByID"."CreateDate", "GM_ID" = "UpdateAttachment_MasterByID"."GM_ID"
    WHERE "Attachment_Master"."ATM_ID" = "UpdateAttachment_MasterByID"."OKeyVal"
    RETURNING "Attachment_Master"."ATM_ID"
$$;

CREATE FUNCTION "DeleteAttachment_MasterByID"("KeyVal" integer) RETURNS TABLE("ATM_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Attachment_Master" WHERE "Attachment_Master"."ATM_ID" = "DeleteAttachment_MasterByID"."KeyVal"
    RETURNING "Attachment_Master"."ATM_ID"
$$;

CREATE FUNCTION "SelectAuditTablesByID"("KeyVal" integer) RETURNS SETOF "AuditTables" LANGUAGE sql STABLE AS $$
    SELECT * FROM "AuditTables" WHERE "AudTab_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertAuditTablesByID"("KeyVal" integer, "TableName" text) RETURNS TABLE("AudTab_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "AuditTables" ("TableName")
    VALUES ("InsertAuditTablesByID"."TableName")
    RETURNING "AuditTables"."AudTab_ID"
$$;

CREATE FUNCTION "UpdateAuditTablesByID"("KeyVal" integer, "TableName" text, "OKeyVal" integer, "OTableName" text) RETURNS TABLE("AudTab_ID" integer) LANGUAGE sql AS $$
    UPDATE "AuditTables" SET "TableName" = "UpdateAuditTablesByID"."TableName"
    WHERE "AuditTables"."AudTab_ID" = "UpdateAuditTablesByID"."OKeyVal"
    RETURNING "AuditTables"."AudTab_ID"
$$;

CREATE FUNCTION "DeleteAuditTablesByID"("KeyVal" integer) RETURNS TABLE("AudTab_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "AuditTables" WHERE "AuditTables"."AudTab_ID" = "DeleteAuditTablesByID"."KeyVal"
    RETURNING "AuditTables"."AudTab_ID"
$$;

CREATE FUNCTION "SelectBase_Property_ServiceByID"("KeyVal" integer) RETURNS SETOF "Base_Property_Service" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Base_Property_Service" WHERE "BPS_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertBase_Property_ServiceByID"("KeyVal" integer, "PropertyCode" text, "ServiceName" text, "Description" text) RETURNS TABLE("BPS_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Base_Property_Service" ("PropertyCode", "ServiceName", "Description")
    VALUES ("InsertBase_Property_ServiceByID"."PropertyCode", "InsertBase_Property_ServiceByID"."ServiceName", "InsertBase_Property_ServiceByID"."Description")
    RETURNING "Base_Property_Service"."BPS_ID"
$$;

CREATE FUNCTION "UpdateBase_Property_ServiceByID"("KeyVal" integer, "PropertyCode" text, "ServiceName" text, "Description" text, "OKeyVal" integer, "OPropertyCode" text, "OServiceName" text, "ODescription" text) RETURNS TABLE("BPS_ID" integer) LANGUAGE sql AS $$
    UPDATE "Base_Property_Service" SET "PropertyCode" = "UpdateBase_Property_ServiceByID"."PropertyCode", "ServiceName" = "UpdateBase_Property_ServiceByID"."ServiceName", "Description" = "UpdateBase_Property_ServiceByID"."Description"
    WHERE "Base_Property_Service"."BPS_ID" = "UpdateBase_Property_ServiceByID"."OKeyVal"
    RETURNING "Base_Property_Service"."BPS_ID"
$$;

CREATE FUNCTION "DeleteBase_Property_ServiceByID"("KeyVal" integer) RETURNS TABLE("BPS_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Base_Property_Service" WHERE "Base_Property_Service"."BPS_ID" = "DeleteBase_Property_ServiceByID"."KeyVal"
    RETURNING "Base_Property_Service"."BPS_ID"
$$;

CREATE FUNCTION "SelectBinding_GroupByID"("KeyVal" integer) RETURNS SETOF "Binding_Group" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Binding_Group" WHERE "BG_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertBinding_GroupByID"("KeyVal" integer, "GBinding_ID" integer, "Owner_ID" integer, "GM_ID" integer, "Staff_User_ID" integer, "PL_ID" integer, "Percentage" numeric) RETURNS TABLE("BG_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Binding_Group" ("GBinding_ID", "Owner_ID", "GM_ID", "Staff_User_ID", "PL_ID", "Percentage")
    VALUES ("InsertBinding_GroupByID"."GBinding_ID", "InsertBinding_GroupByID"."Owner_ID", "InsertBinding_GroupByID"."GM_ID", "InsertBinding_GroupByID"."Staff_User_ID", "InsertBinding_GroupByID"."PL_ID", "InsertBinding_GroupByID"."Percentage")
    RETURNING "Binding_Group"."BG_ID"
$$;

CREATE FUNCTION "UpdateBinding_GroupByID"("KeyVal" integer, "GBinding_ID" integer, "Owner_ID" integer, "GM_ID" integer, "Staff_User_ID" integer, "PL_ID" integer, "Percentage" numeric, "OKeyVal" integer, "OGBinding_ID" integer, "OOwner_ID" integer, "OGM_ID" integer, "OStaff_User_ID" integer, "OPL_ID" integer, "OPercentage" numeric) RETURNS TABLE("BG_ID" integer) LANGUAGE sql AS $$
    UPDATE "Binding_Group" SET "GBinding_ID" = "UpdateBinding_GroupByID"."GBinding_ID", "Owner_ID" = "UpdateBinding_GroupByID"."Owner_ID", "GM_ID" = "UpdateBinding_GroupByID"."GM_ID", "Staff_User_ID" = "UpdateBinding_GroupByID"."Staff_User_ID", "PL_ID" = "UpdateBinding_GroupByID"."PL_ID", "Percentage" = "UpdateBinding_GroupByID"."Percentage"
    WHERE "Binding_Group"."BG_ID" = "UpdateBinding_GroupByID"."OKeyVal"
    RETURNING "Binding_Group"."BG_ID"
$$;

CREATE FUNCTION "DeleteBinding_GroupByID"("KeyVal" integer) RETURNS TABLE("BG_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Binding_Group" WHERE "Binding_Group"."BG_ID" = "DeleteBinding_GroupByID"."KeyVal"
    RETURNING "Binding_Group"."BG_ID"
$$;

CREATE FUNCTION "SelectBusiness_CategoryByID"("KeyVal" integer) RETURNS SETOF "Business_Category" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Business_Category" WHERE "BusinessCat_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertBusiness_CategoryByID"("KeyVal" integer, "CategoryCode" text, "CategoryDescription" text) RETURNS TABLE("BusinessCat_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Business_Category" ("CategoryCode", "CategoryDescription")
    VALUES ("InsertBusiness_CategoryByID"."CategoryCode", "InsertBusiness_CategoryByID"."CategoryDescription")
    RETURNING "Business_Category"."BusinessCat_ID"
$$;

CREATE FUNCTION "UpdateBusiness_CategoryByID"("KeyVal" integer, "CategoryCode" text, "CategoryDescription" text, "OKeyVal" integer, "OCategoryCode" text, "OCategoryDescription" text) RETURNS TABLE("BusinessCat_ID" integer) LANGUAGE sql AS $$
    UPDATE "Business_Category" SET "CategoryCode" = "UpdateBusiness_CategoryByID"."CategoryCode", "CategoryDescription" = "UpdateBusiness_CategoryByID"."CategoryDescription"
    WHERE "Business_Category"."BusinessCat_ID" = "UpdateBusiness_CategoryByID"."OKeyVal"
    RETURNING "Business_Category"."BusinessCat_ID"
$$;

CREATE FUNCTION "DeleteBusiness_CategoryByID"("KeyVal" integer) RETURNS TABLE("BusinessCat_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Business_Category" WHERE "Business_Category"."BusinessCat_ID" = "DeleteBusiness_CategoryByID"."KeyVal"
    RETURNING "Business_Category"."BusinessCat_ID"
$$;

CREATE FUNCTION "SelectBusiness_MasterByID"("KeyVal" integer) RETURNS SETOF "Business_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Business_Master" WHERE "Business_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertBusiness_MasterByID"("KeyVal" integer, "BusinessCode" text, "BusinessCat_ID" integer, "BusinessName" text, "TradingName" text, "BusinessNumber" text, "CustomFields" text, "GM_ID" integer, "User_ID" integer, "CreateDate" timestamp) RETURNS TABLE("Business_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Business_Master" ("BusinessCode", "BusinessCat_ID", "BusinessName", "TradingName", "BusinessNumber", "CustomFields", "GM_ID", "User_ID", "CreateDate")
    VALUES ("InsertBusiness_MasterByID"."BusinessCode", "InsertBusiness_MasterByID"."BusinessCat_ID", "InsertBusiness_MasterByID"."BusinessName", "InsertBusiness_MasterByID"."TradingName", "InsertBusiness_MasterByID"."BusinessNumber", "InsertBusiness_MasterByID"."CustomFields", "InsertBusiness_MasterByID"."GM_ID", "InsertBusiness_MasterByID"."User_ID", "InsertBusiness_MasterByID"."CreateDate")
    RETURNING "Business_Master"."Business_ID"
$$;

CREATE FUNCTION "UpdateBusiness_MasterByID"("KeyVal" integer, "BusinessCode" text, "BusinessCat_ID" integer, "BusinessName" text, "TradingName" text, "BusinessNumber" text, "CustomFields" text, "GM_ID" integer, "User_ID" integer, "CreateDate" timestamp, "OKeyVal" integer, "OBusinessCode" text, "OBusinessCat_ID" integer, "OBusinessName" text, "OTradingName" text, "OBusinessNumber" text, "OCustomFields" text, "OGM_ID" integer, "OUser_ID" integer, "OCreateDate" timestamp) RETURNS TABLE("Business_ID" integer) LANGUAGE sql AS $$
    UPDATE "Business_Master" SET "BusinessCode" = "UpdateBusiness_MasterByID"."BusinessCode", "BusinessCat_ID" = "UpdateBusiness_MasterByID"."BusinessCat_ID", "BusinessName" = "UpdateBusiness_MasterByID"."BusinessName", "TradingName" = "UpdateBusiness_MasterByID"."TradingName", "BusinessNumber" = "UpdateBusiness_MasterByID"."BusinessNumber", "CustomFields" = "UpdateBusiness_MasterByID"."CustomFields", "GM_ID" = "UpdateBusiness_MasterByID"."GM_ID", "User_ID" = "UpdateBusiness_MasterByID"."User_ID", "CreateDate" = "UpdateBusiness_MasterByID"."CreateDate"
    WHERE "Business_Master"."Business_ID" = "UpdateBusiness_MasterByID"."OKeyVal"
    RETURNING "Business_Master"."Business_ID"
$$;

CREATE FUNCTION "DeleteBusiness_MasterByID"("KeyVal" integer) RETURNS TABLE("Business_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Business_Master" WHERE "Business_Master"."Business_ID" = "DeleteBusiness_MasterByID"."KeyVal"
    RETURNING "Business_Master"."Business_ID"
$$;

CREATE FUNCTION "SelectClient_CategoryByID"("KeyVal" integer) RETURNS SETOF "Client_Category" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Client_Category" WHERE "CCat_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertClient_CategoryByID"("KeyVal" integer, "CategoryCode" text, "CategoryDesc" text) RETURNS TABLE("CCat_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Client_Category" ("CategoryCode", "CategoryDesc")
    VALUES ("InsertClient_CategoryByID"."CategoryCode", "InsertClient_CategoryByID"."CategoryDesc")
    RETURNING "Client_Category"."CCat_ID"
$$;

CREATE FUNCTION "UpdateClient_CategoryByID"("KeyVal" integer, "CategoryCode" text, "CategoryDesc" text, "OKeyVal" integer, "OCategoryCode" text, "OCategoryDesc" text) RETURNS TABLE("CCat_ID" integer) LANGUAGE sql AS $$
    UPDATE "Client_Category" SET "CategoryCode" = "UpdateClient_CategoryByID"."CategoryCode", "CategoryDesc" = "UpdateClient_CategoryByID"."CategoryDesc"
    WHERE "Client_Category"."CCat_ID" = "UpdateClient_CategoryByID"."OKeyVal"
    RETURNING "Client_Category"."CCat_ID"
$$;

CREATE FUNCTION "DeleteClient_CategoryByID"("KeyVal" integer) RETURNS TABLE("CCat_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Client_Category" WHERE "Client_Category"."CCat_ID" = "DeleteClient_CategoryByID"."KeyVal"
    RETURNING "Client_Category"."CCat_ID"
$$;

CREATE FUNCTION "SelectClient_FeeByID"("KeyVal" integer) RETURNS SETOF "Client_Fee" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Client_Fee" WHERE "CF_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertClient_FeeByID"("KeyVal" integer, "DefaultFee" numeric) RETURNS TABLE("CF_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Client_Fee" ("DefaultFee")
    VALUES ("InsertClient_FeeByID"."DefaultFee")
    RETURNING "Client_Fee"."CF_ID"
$$;

CREATE FUNCTION "UpdateClient_FeeByID"("KeyVal" integer, "DefaultFee" numeric, "OKeyVal" integer, "ODefaultFee" numeric) RETURNS TABLE("CF_ID" integer) LANGUAGE sql AS $$
    UPDATE "Client_Fee" SET "DefaultFee" = "UpdateClient_FeeByID"."DefaultFee"
    WHERE "Client_Fee"."CF_ID" = "UpdateClient_FeeByID"."OKeyVal"
    RETURNING "Client_Fee"."CF_ID"
$$;

CREATE FUNCTION "DeleteClient_FeeByID"("KeyVal" integer) RETURNS TABLE("CF_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Client_Fee" WHERE "Client_Fee"."CF_ID" = "DeleteClient_FeeByID"."KeyVal"
    RETURNING "Client_Fee"."CF_ID"
$$;

CREATE FUNCTION "SelectClient_MasterByID"("KeyVal" integer) RETURNS SETOF "Client_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Client_Master" WHERE "Client_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertClient_MasterByID"("KeyVal" integer, "ClientCode" text, "ClientDesc" text, "CCat_ID" integer, "CustomFields" text, "GM_ID" integer, "User_ID" integer, "CreateDate" timestamp) RETURNS TABLE("Client_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Client_Master" ("ClientCode", "ClientDesc", "CCat_ID", "CustomFields", "GM_ID", "User_ID", "CreateDate")
    VALUES ("InsertClient_MasterByID"."ClientCode", "InsertClient_MasterByID"."ClientDesc", "InsertClient_MasterByID"."CCat_ID", "InsertClient_MasterByID"."CustomFields", "InsertClient_MasterByID"."GM_ID", "InsertClient_MasterByID"."User_ID", "InsertClient_MasterByID"."CreateDate")
    RETURNING "Client_Master"."Client_ID"
$$;

CREATE FUNCTION "UpdateClient_MasterByID"("KeyVal" integer, "ClientCode" text, "ClientDesc" text, "CCat_ID" integer, "CustomFields" text, "GM_ID" integer, "User_ID" integer, "CreateDate" timestamp, "OKeyVal" integer, "OClientCode" text, "OClientDesc" text, "OCCat_ID" integer, "OCustomFields" text, "OGM_ID" integer, "OUser_ID" integer, "OCreateDate" timestamp) RETURNS TABLE("Client_ID" integer) LANGUAGE sql AS $$
    UPDATE "Client_Master" SET "ClientCode" = "UpdateClient_MasterByID"."ClientCode", "ClientDesc" = "UpdateClient_MasterByID"."ClientDesc", "CCat_ID" = "UpdateClient_MasterByID"."CCat_ID", "CustomFields" = "UpdateClient_MasterByID"."CustomFields", "GM_ID" = "UpdateClient_MasterByID"."GM_ID", "User_ID" = "UpdateClient_MasterByID"."User_ID", "CreateDate" = "UpdateClient_MasterByID"."CreateDate"
    WHERE "Client_Master"."Client_ID" = "UpdateClient_MasterByID"."OKeyVal"
    RETURNING "Client_Master"."Client_ID"
$$;

CREATE FUNCTION "DeleteClient_MasterByID"("KeyVal" integer) RETURNS TABLE("Client_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Client_Master" WHERE "Client_Master"."Client_ID" = "DeleteClient_MasterByID"."KeyVal"
    RETURNING "Client_Master"."Client_ID"
$$;

CREATE FUNCTION "SelectConnector_MasterByID"("KeyVal" integer) RETURNS SETOF "Connector_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Connector_Master" WHERE "ConMast_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertConnector_MasterByID"("KeyVal" integer, "ConnectorCode" text, "Enabled" boolean, "ConnectorAssembly" text, "IsInventoryMaster" boolean, "LastUpdate" timestamp) RETURNS TABLE("ConMast_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Connector_Master" ("ConnectorCode", "Enabled", "ConnectorAssembly", "IsInventoryMaster", "LastUpdate")
    VALUES ("InsertConnector_MasterByID"."ConnectorCode", "InsertConnector_MasterByID"."Enabled", "InsertConnector_MasterByID"."ConnectorAssembly", "InsertConnector_MasterByID"."IsInventoryMaster", "InsertConnector_MasterByID"."LastUpdate")
    RETURNING "Connector_Master"."ConMast_ID"
$$;

CREATE FUNCTION "UpdateConnector_MasterByID"("KeyVal" integer, "ConnectorCode" text, "Enabled" boolean, "ConnectorAssembly" text, "IsInventoryMaster" boolean, "LastUpdate" timestamp, "OKeyVal" integer, "OConnectorCode" text, "OEnabled" boolean, "OConnectorAssembly" text, "OIsInventoryMaster" boolean, "OLastUpdate" timestamp) RETURNS TABLE("ConMast_ID" integer) LANGUAGE sql AS $$
    UPDATE "Connector_Master" SET "ConnectorCode" = "UpdateConnector_MasterByID"."ConnectorCode", "Enabled" = "UpdateConnector_MasterByID"."Enabled", "ConnectorAssembly" = "UpdateConnector_MasterByID"."ConnectorAssembly", "IsInventoryMaster" = "UpdateConnector_MasterByID"."IsInventoryMaster", "LastUpdate" = "UpdateConnector_MasterByID"."LastUpdate"
    WHERE "Connector_Master"."ConMast_ID" = "UpdateConnector_MasterByID"."OKeyVal"
    RETURNING "Connector_Master"."ConMast_ID"
$$;

CREATE FUNCTION "DeleteConnector_MasterByID"("KeyVal" integer) RETURNS TABLE("ConMast_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Connector_Master" WHERE "Connector_Master"."ConMast_ID" = "DeleteConnector_MasterByID"."KeyVal"
    RETURNING "Connector_Master"."ConMast_ID"
$$;

CREATE FUNCTION "SelectContact_MasterByID"("KeyVal" integer) RETURNS SETOF "Contact_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Contact_Master" WHERE "Contact_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertContact_MasterByID"("KeyVal" integer, "Client_ID" integer, "Business_ID" integer, "OwnerUser_ID" integer, "Title_ID" integer, "Role_ID" integer, "Gender_ID" integer, "FirstName" text, "LastName" text, "MiddleName" text, "PreferredName" text, "Photo" bytea, "DOB" timestamp, "IsMainContact" boolean, "CustomFields" text, "IsActive" boolean, "PrefContact_ID" integer, "Source_ID" integer, "SourceOwner_ID" integer, "GM_ID" integer, "ManagerUser_ID" integer, "User_ID" integer, "CreateDate" timestamp) RETURNS TABLE("Contact_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Contact_Master" ("Client_ID", "Business_ID", "OwnerUser_ID", "Title_ID", "Role_ID", "Gender_ID", "FirstName", "LastName", "MiddleName", "PreferredName", "Photo", "DOB", "IsMainContact", "CustomFields", "IsActive", "PrefContact_ID", "Source_ID", "SourceOwner_ID", "GM_ID", "ManagerUser_ID", "User_ID", "CreateDate")
    VALUES ("InsertContact_MasterByID"."Client_ID", "InsertContact_MasterByID"."Business_ID", "InsertContact_MasterByID"."OwnerUser_ID", "InsertContact_MasterByID"."Title_ID", "InsertContact_MasterByID"."Role_ID", "InsertContact_MasterByID"."Gender_ID", "InsertContact_MasterByID"."FirstName", "InsertContact_MasterByID"."LastName", "InsertContact_MasterByID"."MiddleName", "InsertContact_MasterByID"."PreferredName", "InsertContact_MasterByID"."Photo", "InsertContact_MasterByID"."DOB", "InsertContact_MasterByID"."IsMainContact", "InsertContact_MasterByID"."CustomFields", "InsertContact_MasterByID"."IsActive", "InsertContact_MasterByID"."PrefContact_ID", "InsertContact_MasterByID"."Source_ID", "InsertContact_MasterByID"."SourceOwner_ID", "InsertContact_MasterByID"."GM_ID", "InsertContact_MasterByID"."ManagerUser_ID", "InsertContact_MasterByID"."User_ID", "InsertContact_MasterByID"."CreateDate")
    RETURNING "Contact_Master"."Contact_ID"
$$;

CREATE FUNCTION "UpdateContact_MasterByID"("KeyVal" integer, "Client_ID" integer, "Business_ID" integer, "OwnerUser_ID" integer, "Title_ID" integer, "Role_ID" integer, "Gender_ID" integer, "FirstName" text, "LastName" text, "MiddleName" text, "PreferredName" text, "Photo" bytea, "DOB" timestamp, "IsMainContact" boolean, "CustomFields" text, "IsActive" boolean, "PrefContact_ID" integer, "Source_ID" integer, "SourceOwner_ID" integer, "GM_ID" integer, "ManagerUser_ID" integer, "User_ID" integer, "CreateDate" timestamp, "OKeyVal" integer, "OClient_ID" integer, "OBusiness_ID" integer, "OOwnerUser_ID" integer, "OTitle_ID" integer, "ORole_ID" integer, "OGender_ID" integer, "OFirstName" text, "OLastName" text, "OMiddleName" text, "OPreferredName" text, "OPhoto" bytea, "ODOB" timestamp, "OIsMainContact" boolean, "OCustomFields" text, "OIsActive" boolean, "OPrefContact_ID" integer, "OSource_ID" integer, "OSourceOwner_ID" integer, "OGM_ID" integer, "OManagerUser_ID" integer, "OUser_ID" integer, "OCreateDate" timestamp) RETURNS TABLE("Contact_ID" integer) LANGUAGE sql AS $$
    UPDATE "Contact_Master" SET "Client_ID" = "UpdateContact_MasterByID"."Client_ID", "Business_ID" = "UpdateContact_MasterByID"."Business_ID", "OwnerUser_ID" = "UpdateContact_MasterByID"."OwnerUser_ID", "Title_ID" = "UpdateContact_MasterByID"."Title_ID", "Role_ID" = "UpdateContact_MasterByID"."Role_ID", "Gender_ID" = "UpdateContact_MasterByID"."Gender_ID", "FirstName" = "UpdateContact_MasterByID"."FirstName", "LastName" = "UpdateContact_MasterByID"."LastName", "MiddleName" = "UpdateContact_MasterByID"."MiddleName", "PreferredName" = "UpdateContact_MasterByID"."PreferredName", "Photo" = "UpdateContact_MasterByID"."Photo", "DOB" = "UpdateContact_MasterByID"."DOB", "IsMainContact" = "UpdateContact_MasterByID"."IsMainContact", "CustomFields" = "UpdateContact_MasterByID"."CustomFields", "IsActive" = "UpdateContact_MasterByID"."IsActive", "PrefContact_ID" = "UpdateContact_MasterByID"."PrefContact_ID", "Source_ID" = "UpdateContact_MasterByID"."Source_ID", "SourceOwner_ID" = "UpdateContact_MasterByID"."SourceOwner_ID", "GM_ID" = "UpdateContact_MasterByID"."GM_ID", "ManagerUser_ID" = "UpdateContact_MasterByID"."ManagerUser_ID", "User_ID" = "UpdateContact_MasterByID"."User_ID", "CreateDate" = "UpdateContact_MasterByID"."CreateDate"
    WHERE "Contact_Master"."Contact_ID" = "UpdateContact_MasterByID"."OKeyVal"
    RETURNING "Contact_Master"."Contact_ID"
$$;

CREATE FUNCTION "DeleteContact_MasterByID"("KeyVal" integer) RETURNS TABLE("Contact_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Contact_Master" WHERE "Contact_Master"."Contact_ID" = "DeleteContact_MasterByID"."KeyVal"
    RETURNING "Contact_Master"."Contact_ID"
$$;

CREATE FUNCTION "SelectAccount_TypeByID"("KeyVal" integer) RETURNS SETOF "Account_Type" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Account_Type" WHERE "AccountType_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertAccount_TypeByID"("KeyVal" integer, "TypeCode" text, "AccountType" text, "IsBankAccount" boolean) RETURNS TABLE("AccountType_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Account_Type" ("TypeCode", "AccountType", "IsBankAccount")
    VALUES ("InsertAccount_TypeByID"."TypeCode", "InsertAccount_TypeByID"."AccountType", "InsertAccount_TypeByID"."IsBankAccount")
    RETURNING "Account_Type"."AccountType_ID"
$$;

CREATE FUNCTION "UpdateAccount_TypeByID"("KeyVal" integer, "TypeCode" text, "AccountType" text, "IsBankAccount" boolean, "OKeyVal" integer, "OTypeCode" text, "OAccountType" text, "OIsBankAccount" boolean) RETURNS TABLE("AccountType_ID" integer) LANGUAGE sql AS $$
    UPDATE "Account_Type" SET "TypeCode" = "UpdateAccount_TypeByID"."TypeCode", "AccountType" = "UpdateAccount_TypeByID"."AccountType", "IsBankAccount" = "UpdateAccount_TypeByID"."IsBankAccount"
    WHERE "Account_Type"."AccountType_ID" = "UpdateAccount_TypeByID"."OKeyVal"
    RETURNING "Account_Type"."AccountType_ID"
$$;

CREATE FUNCTION "DeleteAccount_TypeByID"("KeyVal" integer) RETURNS TABLE("AccountType_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Account_Type" WHERE "Account_Type"."AccountType_ID" = "DeleteAccount_TypeByID"."KeyVal"
    RETURNING "Account_Type"."AccountType_ID"
$$;

CREATE FUNCTION "SelectActivity_BindingByID"("KeyVal" integer) RETURNS SETOF "Activity_Binding" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Activity_Binding" WHERE "ActivityBind_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertActivity_BindingByID"("KeyVal" integer, "AM_ID" integer, "GBinding_ID" integer) RETURNS TABLE("ActivityBind_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Activity_Binding" ("AM_ID", "GBinding_ID")
    VALUES ("InsertActivity_BindingByID"."AM_ID", "InsertActivity_BindingByID"."GBinding_ID")
    RETURNING "Activity_Binding"."ActivityBind_ID"
$$;

CREATE FUNCTION "UpdateActivity_BindingByID"("KeyVal" integer, "AM_ID" integer, "GBinding_ID" integer, "OKeyVal" integer, "OAM_ID" integer, "OGBinding_ID" integer) RETURNS TABLE("ActivityBind_ID" integer) LANGUAGE sql AS $$
    UPDATE "Activity_Binding" SET "AM_ID" = "UpdateActivity_BindingByID"."AM_ID", "GBinding_ID" = "UpdateActivity_BindingByID"."GBinding_ID"
    WHERE "Activity_Binding"."ActivityBind_ID" = "UpdateActivity_BindingByID"."OKeyVal"
    RETURNING "Activity_Binding"."ActivityBind_ID"
$$;

CREATE FUNCTION "DeleteActivity_BindingByID"("KeyVal" integer) RETURNS TABLE("ActivityBind_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Activity_Binding" WHERE "Activity_Binding"."ActivityBind_ID" = "DeleteActivity_BindingByID"."KeyVal"
    RETURNING "Activity_Binding"."ActivityBind_ID"
$$;

CREATE FUNCTION "SelectActivity_CategoryByID"("KeyVal" integer) RETURNS SETOF "Activity_Category" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Activity_Category" WHERE "AC_Category_ID" = "KeyVal"
$$;

CREATE FUNCTION "InsertActivity_CategoryByID"("KeyVal" integer, "CategoryCode" text, "CategoryDesc" text, "Properties" text) RETURNS TABLE("AC_Category_ID" integer) LANGUAGE sql AS $$
    INSERT INTO "Activity_Category" ("CategoryCode", "CategoryDesc", "Properties")
    VALUES ("InsertActivity_CategoryByID"."CategoryCode", "InsertActivity_CategoryByID"."CategoryDesc", "InsertActivity_CategoryByID"."Properties")
    RETURNING "Activity_Category"."AC_Category_ID"
$$;

CREATE FUNCTION "UpdateActivity_CategoryByID"("KeyVal" integer, "CategoryCode" text, "CategoryDesc" text, "Properties" text, "OKeyVal" integer, "OCategoryCode" text, "OCategoryDesc" text, "OProperties" text) RETURNS TABLE("AC_Category_ID" integer) LANGUAGE sql AS $$
    UPDATE "Activity_Category" SET "CategoryCode" = "UpdateActivity_CategoryByID"."CategoryCode", "CategoryDesc" = "UpdateActivity_CategoryByID"."CategoryDesc", "Properties" = "UpdateActivity_CategoryByID"."Properties"
    WHERE "Activity_Category"."AC_Category_ID" = "UpdateActivity_CategoryByID"."OKeyVal"
    RETURNING "Activity_Category"."AC_Category_ID"
$$;

CREATE FUNCTION "DeleteActivity_CategoryByID"("KeyVal" integer) RETURNS TABLE("AC_Category_ID" integer) LANGUAGE sql AS $$
    DELETE FROM "Activity_Category" WHERE "Activity_Category"."AC_Category_ID" = "DeleteActivity_CategoryByID"."KeyVal"
    RETURNING "Activity_Category"."AC_Category_ID"
$$;

CREATE FUNCTION "SelectLicence_MasterByID"("KeyVal" integer) RETURNS SETOF "Licence_Master" LANGUAGE sql STABLE AS $$
    SELECT * FROM "Licence_Master" WHERE "Licence_ID" = "KeyVal"
$$;
