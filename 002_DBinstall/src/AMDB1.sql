-- AMDB1, the Archive Manager database: its tables as the typed DataSets declare them
-- (001_JobService DataSet1, 003_ArchiveManager AMDB1DataSet), and the rows the programs read
-- but never create. Text compares without regard to case, as under SQL Server's default collation.
-- Made into InstLoc\AMDB1.mdf by install.sh: sqlite3 AMDB1.mdf < AMDB1.sql

CREATE TABLE accounts (
    saved_username nvarchar(100) COLLATE NOCASE NOT NULL PRIMARY KEY,
    saved_password nvarchar(100) COLLATE NOCASE,
    text1 nvarchar(100) COLLATE NOCASE,
    text2 nvarchar(100) COLLATE NOCASE,
    text3 nvarchar(100) COLLATE NOCASE,
    text4 nvarchar(100) COLLATE NOCASE,
    text5 nvarchar(100) COLLATE NOCASE,
    boolean1 bit,
    boolean2 bit,
    boolean3 bit,
    boolean4 bit
);

CREATE TABLE exclusions (
    _path nvarchar(255) COLLATE NOCASE NOT NULL PRIMARY KEY,
    _job nvarchar(100) COLLATE NOCASE
);

CREATE TABLE extensions (
    _extension nvarchar(20) COLLATE NOCASE NOT NULL PRIMARY KEY,
    _include bit
);

CREATE TABLE history (
    id bigint NOT NULL PRIMARY KEY,
    _jobname nvarchar(100) COLLATE NOCASE,
    _type nvarchar(100) COLLATE NOCASE,
    _content nvarchar(255) COLLATE NOCASE,
    _timestamp nvarchar(50) COLLATE NOCASE
);

CREATE TABLE notify_servers (
    notify_id nvarchar(100) COLLATE NOCASE NOT NULL PRIMARY KEY,
    notify_servername nvarchar(100) COLLATE NOCASE,
    notify_username nvarchar(100) COLLATE NOCASE,
    notify_password nvarchar(100) COLLATE NOCASE,
    notify_level nvarchar(50) COLLATE NOCASE,
    notify_authentication nvarchar(50) COLLATE NOCASE,
    notify_text2 nvarchar(100) COLLATE NOCASE,
    notify_text3 nvarchar(100) COLLATE NOCASE,
    notify_text4 nvarchar(100) COLLATE NOCASE
);

CREATE TABLE notify_users (
    notify_address nvarchar(100) COLLATE NOCASE NOT NULL PRIMARY KEY,
    notify_text1 nvarchar(100) COLLATE NOCASE,
    notify_text2 nvarchar(100) COLLATE NOCASE,
    notify_text3 nvarchar(100) COLLATE NOCASE,
    notify_text4 nvarchar(100) COLLATE NOCASE,
    notify_text5 nvarchar(100) COLLATE NOCASE,
    notify_text6 nvarchar(100) COLLATE NOCASE
);

CREATE TABLE running_jobs (
    job_name nvarchar(100) COLLATE NOCASE NOT NULL PRIMARY KEY,
    job_destination nvarchar(300) COLLATE NOCASE,
    job_source nvarchar(300) COLLATE NOCASE,
    archivedate nvarchar(30) COLLATE NOCASE,
    use_modified bit,
    move_files bit,
    create_shortcuts bit,
    delete_empty bit,
    delete_temp bit,
    program_avoid bit,
    files_checked bigint,
    files_processed bigint,
    total_size bigint,
    moved_size bigint,
    Utilization nvarchar(20) COLLATE NOCASE,
    status nvarchar(30) COLLATE NOCASE,
    current_item nvarchar(300) COLLATE NOCASE,
    run bit,
    running bit,
    start_time nvarchar(20) COLLATE NOCASE,
    job_username nvarchar(100) COLLATE NOCASE,
    errorcount bigint,
    text1 nvarchar(100) COLLATE NOCASE,
    text2 nvarchar(100) COLLATE NOCASE,
    text3 nvarchar(100) COLLATE NOCASE,
    text4 nvarchar(100) COLLATE NOCASE,
    text5 nvarchar(100) COLLATE NOCASE,
    boolean1 bit,
    boolean2 bit,
    boolean3 bit,
    boolean4 bit
);

CREATE TABLE scheduled_jobs (
    job_name nvarchar(100) COLLATE NOCASE NOT NULL PRIMARY KEY,
    job_destination nvarchar(300) COLLATE NOCASE,
    job_source nvarchar(50) COLLATE NOCASE,
    archivedate nvarchar(30) COLLATE NOCASE,
    use_modified bit,
    move_files bit,
    create_shortcuts bit,
    delete_empty bit,
    delete_temp bit,
    program_avoid bit,
    job_username nvarchar(100) COLLATE NOCASE,
    job_utilization nvarchar(20) COLLATE NOCASE,
    lastrunresult nvarchar(20) COLLATE NOCASE,
    scheduletype nvarchar(20) COLLATE NOCASE,
    job_starttime nvarchar(20) COLLATE NOCASE,
    job_startdate nvarchar(20) COLLATE NOCASE,
    job_sunday bit,
    job_monday bit,
    job_tuesday bit,
    job_wednesday bit,
    job_thursday bit,
    job_friday bit,
    job_saturday bit,
    dayqualifier nvarchar(20) COLLATE NOCASE,
    job_years int,
    job_months int,
    job_days int,
    lastrun nvarchar(20) COLLATE NOCASE,
    text1 nvarchar(100) COLLATE NOCASE,
    text2 nvarchar(100) COLLATE NOCASE,
    text3 nvarchar(100) COLLATE NOCASE,
    text4 nvarchar(100) COLLATE NOCASE,
    text5 nvarchar(100) COLLATE NOCASE,
    boolean1 bit,
    boolean2 bit,
    boolean3 bit,
    boolean4 bit
);

CREATE TABLE settings (
    _setting nvarchar(300) COLLATE NOCASE NOT NULL PRIMARY KEY,
    _txtvalue nvarchar(300) COLLATE NOCASE,
    _intvalue bigint,
    _boolvalue bit
);

-- No archive attached yet; the welcome screen shows on first start, its user-guide step not done.
INSERT INTO settings (_setting, _txtvalue, _intvalue, _boolvalue) VALUES ('archivelocation', 'not set', 0, 0);
INSERT INTO settings (_setting, _txtvalue, _intvalue, _boolvalue) VALUES ('show_welcome', '', 0, 1);
INSERT INTO settings (_setting, _txtvalue, _intvalue, _boolvalue) VALUES ('welcome_userguide', '', 0, 0);
-- Maintenance job: off, throttle 200 (the form's default), at 02:00, no account, no deleted-file sync.
INSERT INTO settings (_setting, _txtvalue, _intvalue, _boolvalue) VALUES ('maintenance_job', '2000-01-01 02:00:00', 200, 0);
INSERT INTO settings (_setting, _txtvalue, _intvalue, _boolvalue) VALUES ('maint_user', '', 0, 0);
INSERT INTO settings (_setting, _txtvalue, _intvalue, _boolvalue) VALUES ('maint_deletesyncenabled', '', 0, 0);
INSERT INTO settings (_setting, _txtvalue, _intvalue, _boolvalue) VALUES ('maint_deletesyncdelete', '', 0, 0);
-- Unregistered: no licence details.
INSERT INTO settings (_setting, _txtvalue, _intvalue, _boolvalue) VALUES ('lic_compid', '', 0, 0);
INSERT INTO settings (_setting, _txtvalue, _intvalue, _boolvalue) VALUES ('lic_name', '', 0, 0);
INSERT INTO settings (_setting, _txtvalue, _intvalue, _boolvalue) VALUES ('lic_date', '', 0, 0);
INSERT INTO settings (_setting, _txtvalue, _intvalue, _boolvalue) VALUES ('lic_code', '', 0, 0);

-- No mail server set up: the service sends no completion mail while the server is "not set".
-- Level and authentication hold items of the notifications form's lists, which it selects on load.
INSERT INTO notify_servers (notify_id, notify_servername, notify_username, notify_password, notify_level, notify_authentication, notify_text2, notify_text3, notify_text4)
VALUES ('1', 'not set', 'not set', 'not set', 'Errors only - with log', 'Integrated/None', 'not set', 'not set', 'not set');
