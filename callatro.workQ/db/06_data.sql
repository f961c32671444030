-- workQ database: the lookup rows the jobs need to run.

-- WorkflowGlobalBinding (006 Enums): the objects workflows, tags and custom fields bind to.
INSERT INTO "Global_Bindings" ("GBinding_ID", "BindingDescription", "BindingProperty", "BindingDependancy_ID", "LocalPropertyPath", "LinkedPropertyPath", "IsExternal") VALUES
    (10, 'Business', 'Business_ID', 0, '', '', false),
    (11, 'Contact', 'Contact_ID', 0, '', '', false),
    (12, 'Client', 'Client_ID', 0, '', '', false),
    (13, 'User', 'User_ID', 0, '', '', false);
ALTER TABLE "Global_Bindings" ALTER COLUMN "GBinding_ID" RESTART WITH 100;

-- Task priorities, read by the priority-count views through their codes.
INSERT INTO "Priority" ("PriorityCode", "PriorityDesc") VALUES ('H', 'High'), ('M', 'Medium'), ('L', 'Low');

-- The outcome of a task not yet acted on (Task_Detail.OM_ID's default).
INSERT INTO "Outcome_Master" ("OM_ID", "OutcomeCode", "OutcomeDescription") VALUES (1, 'CURRENT', 'Current');
ALTER TABLE "Outcome_Master" ALTER COLUMN "OM_ID" RESTART WITH 100;
