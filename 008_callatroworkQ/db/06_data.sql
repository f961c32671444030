-- workQ database: the lookup rows the jobs need to run.

-- WorkflowGlobalBinding (006 Enums): the objects workflows, tags and custom fields bind to.
INSERT INTO "Global_Bindings" ("GBinding_ID", "BindingDescription", "BindingProperty", "IsExternal") VALUES
    (10, 'Business', 'Business_ID', false),
    (11, 'Contact', 'Contact_ID', false),
    (12, 'Client', 'Client_ID', false),
    (13, 'User', 'User_ID', false);
ALTER TABLE "Global_Bindings" ALTER COLUMN "GBinding_ID" RESTART WITH 100;

-- Task priorities, read by the priority-count views through their codes.
INSERT INTO "Priority" ("PriorityCode", "PriorityDesc") VALUES ('H', 'High'), ('M', 'Medium'), ('L', 'Low');
