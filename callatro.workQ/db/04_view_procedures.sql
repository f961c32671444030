-- workQ database: Select<View>ByID (one key) and Select<View>ByIDList (keys as "3,7,12") for each view.

CREATE FUNCTION "SelectGetAddresss_ViewByID"("KeyVal" integer) RETURNS SETOF "GetAddresss_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetAddresss_View" WHERE "Address_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetAddresss_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetAddresss_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetAddresss_View" WHERE "Address_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetAttachments_ViewByID"("KeyVal" integer) RETURNS SETOF "GetAttachments_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetAttachments_View" WHERE "ATM_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetAttachments_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetAttachments_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetAttachments_View" WHERE "ATM_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetBusinesss_ViewByID"("KeyVal" integer) RETURNS SETOF "GetBusinesss_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetBusinesss_View" WHERE "Business_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetBusinesss_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetBusinesss_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetBusinesss_View" WHERE "Business_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetClients_ViewByID"("KeyVal" integer) RETURNS SETOF "GetClients_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetClients_View" WHERE "Client_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetClients_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetClients_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetClients_View" WHERE "Client_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetContacts_ViewByID"("KeyVal" integer) RETURNS SETOF "GetContacts_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetContacts_View" WHERE "Contact_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetContacts_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetContacts_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetContacts_View" WHERE "Contact_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetDocuments_ViewByID"("KeyVal" integer) RETURNS SETOF "GetDocuments_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetDocuments_View" WHERE "Document_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetDocuments_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetDocuments_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetDocuments_View" WHERE "Document_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectDocumentSearch_ViewByID"("KeyVal" integer) RETURNS SETOF "DocumentSearch_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "DocumentSearch_View" WHERE "Document_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectDocumentSearch_ViewByIDList"("KeyVal" text) RETURNS SETOF "DocumentSearch_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "DocumentSearch_View" WHERE "Document_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetGroups_ViewByID"("KeyVal" integer) RETURNS SETOF "GetGroups_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetGroups_View" WHERE "GM_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetGroups_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetGroups_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetGroups_View" WHERE "GM_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetNotes_ViewByID"("KeyVal" integer) RETURNS SETOF "GetNotes_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetNotes_View" WHERE "NM_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetNotes_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetNotes_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetNotes_View" WHERE "NM_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetProjects_ViewByID"("KeyVal" integer) RETURNS SETOF "GetProjects_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetProjects_View" WHERE "PM_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetProjects_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetProjects_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetProjects_View" WHERE "PM_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetRoles_ViewByID"("KeyVal" integer) RETURNS SETOF "GetRoles_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetRoles_View" WHERE "Role_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetRoles_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetRoles_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetRoles_View" WHERE "Role_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetTags_ViewByID"("KeyVal" integer) RETURNS SETOF "GetTags_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetTags_View" WHERE "Tag_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetTags_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetTags_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetTags_View" WHERE "Tag_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetTaskTime_ViewByID"("KeyVal" integer) RETURNS SETOF "GetTaskTime_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetTaskTime_View" WHERE "Business_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetTaskTime_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetTaskTime_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetTaskTime_View" WHERE "Business_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetTasks_ViewByID"("KeyVal" integer) RETURNS SETOF "GetTasks_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetTasks_View" WHERE "TaskMast_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetTasks_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetTasks_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetTasks_View" WHERE "TaskMast_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetUsers_ViewByID"("KeyVal" integer) RETURNS SETOF "GetUsers_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetUsers_View" WHERE "User_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetUsers_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetUsers_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetUsers_View" WHERE "User_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectGetWorkflowActivity_ViewByID"("KeyVal" integer) RETURNS SETOF "GetWorkflowActivity_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetWorkflowActivity_View" WHERE "Business_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectGetWorkflowActivity_ViewByIDList"("KeyVal" text) RETURNS SETOF "GetWorkflowActivity_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "GetWorkflowActivity_View" WHERE "Business_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectProcessMonitorWorkflowsByID"("KeyVal" integer) RETURNS SETOF "ProcessMonitorWorkflows" LANGUAGE sql STABLE AS $$
    SELECT * FROM "ProcessMonitorWorkflows" WHERE "WM_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectProcessMonitorWorkflowsByIDList"("KeyVal" text) RETURNS SETOF "ProcessMonitorWorkflows" LANGUAGE sql STABLE AS $$
    SELECT * FROM "ProcessMonitorWorkflows" WHERE "WM_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectProcessMonitorActivitiesByID"("KeyVal" integer) RETURNS SETOF "ProcessMonitorActivities" LANGUAGE sql STABLE AS $$
    SELECT * FROM "ProcessMonitorActivities" WHERE "AM_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectProcessMonitorActivitiesByIDList"("KeyVal" text) RETURNS SETOF "ProcessMonitorActivities" LANGUAGE sql STABLE AS $$
    SELECT * FROM "ProcessMonitorActivities" WHERE "AM_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectProcessMonitorWorkflowInstancesByID"("KeyVal" integer) RETURNS SETOF "ProcessMonitorWorkflowInstances" LANGUAGE sql STABLE AS $$
    SELECT * FROM "ProcessMonitorWorkflowInstances" WHERE "WM_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectProcessMonitorWorkflowInstancesByIDList"("KeyVal" text) RETURNS SETOF "ProcessMonitorWorkflowInstances" LANGUAGE sql STABLE AS $$
    SELECT * FROM "ProcessMonitorWorkflowInstances" WHERE "WM_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectProcessMonitorActivityInstancesByID"("KeyVal" integer) RETURNS SETOF "ProcessMonitorActivityInstances" LANGUAGE sql STABLE AS $$
    SELECT * FROM "ProcessMonitorActivityInstances" WHERE "AM_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectProcessMonitorActivityInstancesByIDList"("KeyVal" text) RETURNS SETOF "ProcessMonitorActivityInstances" LANGUAGE sql STABLE AS $$
    SELECT * FROM "ProcessMonitorActivityInstances" WHERE "AM_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectTaskHighPriorityCount_ViewByID"("KeyVal" integer) RETURNS SETOF "TaskHighPriorityCount_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "TaskHighPriorityCount_View" WHERE "User_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectTaskHighPriorityCount_ViewByIDList"("KeyVal" text) RETURNS SETOF "TaskHighPriorityCount_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "TaskHighPriorityCount_View" WHERE "User_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectTaskMediumPriorityCount_ViewByID"("KeyVal" integer) RETURNS SETOF "TaskMediumPriorityCount_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "TaskMediumPriorityCount_View" WHERE "User_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectTaskMediumPriorityCount_ViewByIDList"("KeyVal" text) RETURNS SETOF "TaskMediumPriorityCount_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "TaskMediumPriorityCount_View" WHERE "User_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;

CREATE FUNCTION "SelectTaskLowPriorityCount_ViewByID"("KeyVal" integer) RETURNS SETOF "TaskLowPriorityCount_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "TaskLowPriorityCount_View" WHERE "User_ID" = "KeyVal"
$$;

CREATE FUNCTION "SelectTaskLowPriorityCount_ViewByIDList"("KeyVal" text) RETURNS SETOF "TaskLowPriorityCount_View" LANGUAGE sql STABLE AS $$
    SELECT * FROM "TaskLowPriorityCount_View" WHERE "User_ID" = ANY (string_to_array("KeyVal", ',')::integer[])
$$;
