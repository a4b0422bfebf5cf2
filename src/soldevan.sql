-- Tables of the soldevan database (SQL Server) that the program reads and writes when remote
-- control or monitor data is enabled in System Setup. The server is named there (Data Source);
-- the program logs in with Integrated Security.

-- Remote commands. ReadCommandFile reads row 1 by column position, so the order of the columns
-- matters. The program only updates row 1; the remote side inserts it.
CREATE TABLE cmdSystem (
    cmdRowNumber int,
    cmdSysMute int,
    cmdSysLockConsole int,
    cmdSysSaveStartUp int,
    cmdSysMaskingTimers int,
    cmdSysCCTimers int,
    cmdSysExecute int,
    cmdSysArgs nvarchar(255),
    cmdSysReply nvarchar(255)
);

-- Generator EQ exchanged by the GETGEN and SETGEN commands (row 1 only; the remote side inserts it).
CREATE TABLE cmdGenerator (
    genRowNumber int,
    genDeviceIP nvarchar(255),
    genName nvarchar(255),
    genLevel real,
    genLowPass real,
    genHighPass real,
    gen125 real,
    gen160 real,
    gen200 real,
    gen250 real,
    gen315 real,
    gen400 real,
    gen500 real,
    gen630 real,
    gen800 real,
    gen1000 real,
    gen1250 real,
    gen1600 real,
    gen2000 real,
    gen2500 real,
    gen3150 real,
    gen4000 real,
    gen5000 real,
    gen6300 real,
    gen8000 real,
    gen10000 real,
    genLP12 bigint
);

-- Monitor data: one row per device and search (offline addresses have devOnline 0 and no levels).
CREATE TABLE monDevice (
    devTime datetime,
    devIP nvarchar(255),
    devOnline int,
    devType nvarchar(255),
    devZone nvarchar(255),
    devLastMod nvarchar(255),
    devModified int,
    devOut1 int,
    devOut2 int,
    devOut3 int,
    devOut4 int,
    devOut5 int,
    devOut6 int,
    devOut7 int,
    devOut8 int,
    devIn7 int,
    devIn8 int
);

-- Monitor data: one row per search.
CREATE TABLE monSystem (
    sysTime datetime,
    sysDeviceCount int,
    sysOfflineCount int
);

-- The control groups found by the last search.
CREATE TABLE monZone (
    zoneNumber int,
    zoneName nvarchar(255)
);

-- The eight profile schedules.
CREATE TABLE monProfile (
    proNumber int,
    proDescription nvarchar(255),
    proSaveFirmware nvarchar(255),
    proTime nvarchar(255),
    proDay nvarchar(255),
    proEnabled nvarchar(255)
);
