-- RMIS database for SQLite, in place of the Access file RMIS.mdb that the code opened through Jet.
-- The build makes Database/RMIS.db beside the exe from this file when that file is absent
-- (sqlite3 RMIS.db < RMIS.sql); an existing RMIS.db keeps its user data.
-- Tables: every table named in RMISConstant.Constants (TBL*) and every literal table name in the
-- code, with the columns that the t*.vb row classes (FieldName lists), the Rows(i)("name") reads,
-- the filters and the INSERT/UPDATE statements of the code use. The first field of each row class
-- is the AutoNumber that DAL skips (INTEGER PRIMARY KEY AUTOINCREMENT). Declared types are those
-- that make Mono.Data.Sqlite give back what Jet gave: BOOLEAN (Yes/No), DATETIME (Date/Time,
-- stored as yyyy-MM-dd HH:mm:ss text), DOUBLE, INTEGER, TEXT. Text compares without regard to case,
-- as Jet did (COLLATE NOCASE).
-- Saved queries: Jet ran "Select * from q_name" and the stored procedure "q_name" itself; SQLite
-- keeps no parameterised view, so tSavedQuery holds each saved query's SQL under its name, and
-- Connection.vb runs that SQL in place of the name. Parameters are "?" marks, bound by position in
-- the order the callers add them (as Jet bound them), whatever names the callers give.
-- No licence row and no user: frmLicence registers the licence, frmLogin creates Admin.

BEGIN TRANSACTION;

-- ---------------------------------------------------------------- main window, users, settings
CREATE TABLE tUser (                        -- tUser.vb
    UserId      INTEGER PRIMARY KEY AUTOINCREMENT,
    FirstName   TEXT COLLATE NOCASE,
    LastName    TEXT COLLATE NOCASE,
    UserName    TEXT COLLATE NOCASE,
    Passwrd     TEXT);
CREATE TABLE tRights (                      -- frmUser.loadrights, qUserRight
    NodeNumber  INTEGER PRIMARY KEY,
    NodeName    TEXT COLLATE NOCASE,
    NodeLevel   INTEGER,
    NodeParent  INTEGER);
CREATE TABLE tUserRight (                   -- tUserRights.vb (TableName tUserRight)
    UserRightId INTEGER PRIMARY KEY AUTOINCREMENT,
    UserId      INTEGER,
    RightId     INTEGER,
    Rights      TEXT);
CREATE TABLE tlog_gen (                     -- tLog_gen.vb, frmCommonSettings, common.getConfig
    Pk          INTEGER PRIMARY KEY AUTOINCREMENT,
    log_gen     BOOLEAN,
    prec        INTEGER,
    specLst     BOOLEAN);
CREATE TABLE tLicenseStore (                -- tLicenseStore.vb, frmLicence
    pk_licno    INTEGER PRIMARY KEY AUTOINCREMENT,
    CompName    TEXT COLLATE NOCASE,
    LicType     TEXT COLLATE NOCASE,
    licKey      TEXT,
    Licdt       DATETIME,
    LicStatus   TEXT COLLATE NOCASE,
    CompanyName TEXT COLLATE NOCASE,
    Branch      TEXT COLLATE NOCASE,
    Address     TEXT COLLATE NOCASE,
    ContactPerson TEXT COLLATE NOCASE,
    ContactNumber TEXT COLLATE NOCASE,
    MailId      TEXT COLLATE NOCASE,
    Version     TEXT COLLATE NOCASE,
    filePath    TEXT COLLATE NOCASE);
CREATE TABLE tSystemErrorLog (              -- tSystemErrorLog.vb, common.SystemErrorLog
    pk_systemeror_id INTEGER PRIMARY KEY AUTOINCREMENT,
    form_name   TEXT COLLATE NOCASE,
    fun_name    TEXT COLLATE NOCASE,
    logdt       DATETIME,
    errordetail TEXT COLLATE NOCASE);
CREATE TABLE stud (                         -- tStud.vb, Form3 (TBLSTUD)
    pk          INTEGER PRIMARY KEY AUTOINCREMENT,
    name1       TEXT COLLATE NOCASE,
    no1         INTEGER,
    total       INTEGER);

-- special lists
CREATE TABLE tSpecialParameter (            -- tSpecialParameter.vb, frmSpecPara
    Para_Num    INTEGER PRIMARY KEY AUTOINCREMENT,
    Para_Name   TEXT COLLATE NOCASE,
    is_deleted  BOOLEAN);
CREATE TABLE tSpecialList (                 -- tSpecialList.vb, frmList
    pk_list     INTEGER PRIMARY KEY AUTOINCREMENT,
    ListNum     INTEGER,
    ListName    TEXT COLLATE NOCASE,
    IsEnable    BOOLEAN,
    LastRefreshOn DATETIME);
CREATE TABLE tSpecialListParameter (        -- tSpecialListParameter.vb, frmListPara
    Id          INTEGER PRIMARY KEY AUTOINCREMENT,
    ParaNum     INTEGER,
    ListNum     INTEGER);
CREATE TABLE tmaxSpecialList (              -- frmList (max_list)
    pk_max      INTEGER PRIMARY KEY AUTOINCREMENT,
    max_list    INTEGER);

-- ---------------------------------------------------------------- nodes
CREATE TABLE tMake (                        -- tMake.vb; product_table names the product table
    pk_make_id  INTEGER PRIMARY KEY AUTOINCREMENT,
    make        TEXT COLLATE NOCASE,
    product_table TEXT COLLATE NOCASE);
CREATE TABLE tProtocol (                    -- FrmNode (cmbProtocol)
    pk_protocol_id INTEGER PRIMARY KEY AUTOINCREMENT,
    protocol    TEXT COLLATE NOCASE);
CREATE TABLE tCommunication (               -- FrmNode (cmbComport: CommNo / pk_comm_id)
    pk_comm_id  INTEGER PRIMARY KEY AUTOINCREMENT,
    commno      TEXT COLLATE NOCASE);
CREATE TABLE tModem (                       -- Constants.TBLMODEM (no reader in the code)
    pk_modem_id INTEGER PRIMARY KEY AUTOINCREMENT,
    modem       TEXT COLLATE NOCASE);
CREATE TABLE tBaudrate (                    -- Constants.TBLBAUDRATE (no reader in the code)
    pk_baudrate_id INTEGER PRIMARY KEY AUTOINCREMENT,
    baudrate    INTEGER);
CREATE TABLE tNode (                        -- tNode.vb; fk_comm_id is read by FrmNode
    pk_node_id  INTEGER PRIMARY KEY AUTOINCREMENT,
    node_name   TEXT COLLATE NOCASE,
    protocol    TEXT COLLATE NOCASE,
    fk_make_id  INTEGER,
    fk_product_id INTEGER,
    comm_no     TEXT COLLATE NOCASE,
    commsettings TEXT COLLATE NOCASE,
    comm_type   TEXT COLLATE NOCASE,
    slaveaddress INTEGER,
    deviceaddress INTEGER,
    devicegroup INTEGER,
    sourceaddress INTEGER,
    sourcegroup INTEGER,
    baudrate    TEXT COLLATE NOCASE,
    parity      TEXT COLLATE NOCASE,
    databits    TEXT COLLATE NOCASE,
    stopbits    TEXT COLLATE NOCASE,
    phone_no    TEXT COLLATE NOCASE,
    initstring  TEXT COLLATE NOCASE,
    hangupstring1 TEXT COLLATE NOCASE,
    hangupstring2 TEXT COLLATE NOCASE,
    no_of_stream TEXT COLLATE NOCASE,
    stream1     TEXT COLLATE NOCASE,
    stream2     TEXT COLLATE NOCASE,
    stream3     TEXT COLLATE NOCASE,
    stream4     TEXT COLLATE NOCASE,
    delaytime   DOUBLE,
    no_of_retries INTEGER,
    timeout     INTEGER,
    IsUs        BOOLEAN,
    fk_comm_id  INTEGER);

-- ---------------------------------------------------------------- Bristol (BSAP) definitions
CREATE TABLE tBristolTypes (                -- tMake.product_table of Bristol; frmNodeConfiguration
    BristolTypeID INT PRIMARY KEY,          -- shows column 2 and stores BristolTypeID (INT: read back
                                            -- as Int32, as Jet's Long, so SelectedValue = CInt(..) finds it)
    description TEXT COLLATE NOCASE);
CREATE TABLE tBristolProduct (              -- frmNodeConfiguration (name, codeversion),
    pk_bristolTypeId INTEGER PRIMARY KEY AUTOINCREMENT,  -- qBristolProduct_Bristoltype (@desc, @CodeVer)
    name        INTEGER,                    -- tBristolTypes.BristolTypeID
    codeversion INTEGER,                    -- 1 one stream, 2 more streams, 3 RAS ("New")
    description TEXT COLLATE NOCASE);       -- first 3 characters of the RTU's project name
CREATE TABLE tAga (                         -- frmNodeConfiguration cmbAga1-4 (AgaDescription / pk_aga)
    pk_aga      INT PRIMARY KEY,            -- INT: Int32, as cmbAga1-4.SelectedValue = CInt(..) compares
    AgaDescription TEXT COLLATE NOCASE);
CREATE TABLE tAGAParameter (                -- tAgaParameter.vb; BSAP pages select by aga, SubTag,
    pk_agaPara  INTEGER PRIMARY KEY AUTOINCREMENT,  -- RefNo and fk_bristolTypeId, ordered by Address
    fk_bristolTypeId INTEGER,
    aga         INTEGER,
    parameter   INTEGER,
    Tag         INTEGER,
    RefNo       INTEGER,
    SubTag      INTEGER,
    Address     INTEGER,
    ViewIndex   INTEGER,
    on_text     TEXT,                       -- a US unit's on/off captions of RefNo 2 rows
    off_text    TEXT);                      -- (frmusBSAPMain.MagnifyResponse via q_BooleanOnOff)
CREATE TABLE tStream (                      -- getListNo: List1..List6 per product, stream and aga
    pk_stream   INTEGER PRIMARY KEY AUTOINCREMENT,
    fk_bristolTypeId INTEGER,
    stream_no   INTEGER,
    aga         INTEGER,
    List1 INTEGER, List2 INTEGER, List3 INTEGER, List4 INTEGER, List5 INTEGER, List6 INTEGER);
CREATE TABLE tBristolParameter (            -- Constants.TBLBRISTOLPARAMETER (no reader in the code)
    pk_bristolPara_id INTEGER PRIMARY KEY AUTOINCREMENT,
    fk_bristolTypeId INTEGER,
    parameter   INTEGER,
    Address     INTEGER);
CREATE TABLE tBsapUnits (                   -- frmUMeter, frmUIO, frmUMeterAga7, frmusBSAPMain:
    pk_unit     INTEGER PRIMARY KEY AUTOINCREMENT,  -- Select("Abbrev = '..' and srno=" & code)
    Abbrev      TEXT COLLATE NOCASE,
    srno        INTEGER,
    Name        TEXT COLLATE NOCASE);
CREATE TABLE tBristolSignal (               -- DilConnection/frmNodeDirectory.3: DTSpecial rows
    Special_id  INTEGER PRIMARY KEY,
    signal_desc TEXT COLLATE NOCASE,
    signal_name TEXT COLLATE NOCASE);

-- ---------------------------------------------------------------- ROC (FloBoss) definitions
CREATE TABLE tRocTypes (                    -- tMake.product_table of FCD; ROCDescription = product
    ROCTypeId   INTEGER PRIMARY KEY,
    ROCDescription TEXT COLLATE NOCASE);
CREATE TABLE tROCParameters (               -- q_getParameter & co.: Item(0) parameterid,
    parameterid INTEGER PRIMARY KEY AUTOINCREMENT,  -- Item(1) pointtype, Item(2) parameter
    pointtype   INTEGER,
    parameter   INTEGER,
    roctypeid   INTEGER,
    length      INTEGER,
    datatype    TEXT COLLATE NOCASE,        -- UINT8 INT8 BIN INT16 UINT16 INT32 UINT32 FL AC TLP DT6
    name        TEXT COLLATE NOCASE,
    description TEXT COLLATE NOCASE);
CREATE TABLE tROCOpcodePara (               -- q_op_paralengh (opcode 6 and 120 replies), Form2
    pk_opPara_id INTEGER PRIMARY KEY AUTOINCREMENT,
    roctypeid   INTEGER,
    opcode      INTEGER,
    parameter_no INTEGER,
    length      INTEGER,
    datatype    TEXT COLLATE NOCASE,
    name        TEXT COLLATE NOCASE);
CREATE TABLE tROCLogicNumber (              -- tROCLogicNumber.vb; I/O logic numbers per ROC type
    pk_LogicNumber INTEGER PRIMARY KEY AUTOINCREMENT,
    logicnumber INTEGER,
    pointtype   INTEGER,
    Description TEXT COLLATE NOCASE,
    slotno      INTEGER,
    srno        INTEGER,
    RocTypeId   INTEGER,
    name        TEXT COLLATE NOCASE);
CREATE TABLE tROCIOLogicNumber (            -- tROCLogicNumber.TableName (same record)
    pk_LogicNumber INTEGER PRIMARY KEY AUTOINCREMENT,
    logicnumber INTEGER,
    pointtype   INTEGER,
    Description TEXT COLLATE NOCASE,
    slotno      INTEGER,
    srno        INTEGER,
    RocTypeId   INTEGER,
    name        TEXT COLLATE NOCASE);
CREATE TABLE tROCEventPointTypes (          -- frmROCEvents (pointtype, abbrev), q_PointType,
    pk_eventpt  INTEGER PRIMARY KEY AUTOINCREMENT,  -- frmTLP (description, pointtype, abbrev)
    pointtype   INTEGER,
    abbrev      TEXT COLLATE NOCASE,
    description TEXT COLLATE NOCASE);
CREATE TABLE tROCEventFormat (              -- q_EventFormat: fields of an event record per point
    pk_eventformat INTEGER PRIMARY KEY AUTOINCREMENT,  -- type (ROC.MagnifyOpcode122Data,
    pointtype   INTEGER,                    -- frmROCEvents)
    srno        INTEGER,
    datalen     INTEGER,
    datatype    TEXT COLLATE NOCASE,
    format      INTEGER);
CREATE TABLE tROCNibble (                   -- frmROCAlarms: Select("abbrev='L' and alarmtype="),
    pk_nibble   INTEGER PRIMARY KEY AUTOINCREMENT,  -- qAlarm (Highnibble, alarmcode) -> alarm
    abbrev      TEXT COLLATE NOCASE,
    alarmtype   INTEGER,
    alarmcode   INTEGER,
    description TEXT COLLATE NOCASE);

-- per node values read from the devices
CREATE TABLE tRocNodeOpPara (               -- tROCNodeOpPara.vb
    pk_nodeOpPara_id INTEGER PRIMARY KEY AUTOINCREMENT,
    fk_node_id  INTEGER,
    opcode      INTEGER,
    srno        INTEGER,
    fk_opPara_id INTEGER,
    last_val    TEXT COLLATE NOCASE,
    lastupdate  DATETIME);
CREATE TABLE tROCNodePointPara (            -- tROCNodePointPara.vb (srno is a Double there)
    pk_nodePointPara_id INTEGER PRIMARY KEY AUTOINCREMENT,
    fk_node_id  INTEGER,
    pointtype   INTEGER,
    logicnumber INTEGER,
    srno        DOUBLE,
    fk_Para_id  INTEGER,
    last_val    TEXT COLLATE NOCASE,
    lastupdate  DATETIME);
CREATE TABLE tRocNodePointUpdate (          -- tRocNodePointUpdate.vb
    pk_node_update_id INTEGER PRIMARY KEY AUTOINCREMENT,
    fk_node_id  INTEGER,
    pointtype   INTEGER,
    logicnumber INTEGER,
    srno        INTEGER,
    fk_para_id  INTEGER,
    lastvalue   DOUBLE,
    lastrefreshon DATETIME);
CREATE TABLE tRocNodePointInsert (          -- Constants.TBLROCNODEPOINTINSERT (same record)
    pk_node_update_id INTEGER PRIMARY KEY AUTOINCREMENT,
    fk_node_id  INTEGER,
    pointtype   INTEGER,
    logicnumber INTEGER,
    srno        INTEGER,
    fk_para_id  INTEGER,
    lastvalue   DOUBLE,
    lastrefreshon DATETIME);
CREATE TABLE tROCExistIOLogicNum (          -- tROCExistIOLogicNum.vb
    pk_IO       INTEGER PRIMARY KEY AUTOINCREMENT,
    fk_node_id  INTEGER,
    pointtype   INTEGER,
    type        TEXT COLLATE NOCASE,
    logicnumber INTEGER,
    slotno      INTEGER,
    RocTypeId   INTEGER,
    IOname      TEXT COLLATE NOCASE);

-- history saved from archives (ROC and BSAP)
CREATE TABLE tROCColumnHeader (             -- tROCColumnHeader.vb
    ColumnID    INTEGER PRIMARY KEY AUTOINCREMENT,
    ColumnName  TEXT COLLATE NOCASE,
    HistoryTypeID INTEGER,
    NodeID      INTEGER,
    StreamNo    INTEGER);
CREATE TABLE tROCTimeStamp (                -- tROCTimeStamp.vb
    TimeStampID INTEGER PRIMARY KEY AUTOINCREMENT,
    Time1       DATETIME,
    HistoryTypeID INTEGER,
    NodeID      INTEGER,
    StreamNo    INTEGER);
CREATE TABLE tROCData (                     -- tROCData.vb
    DataID      INTEGER PRIMARY KEY AUTOINCREMENT,
    ColumnID    INTEGER,
    TimeStampID INTEGER,
    HistoryTypeID INTEGER,
    Value1      DOUBLE);

-- ---------------------------------------------------------------- saved queries
CREATE TABLE tSavedQuery (                  -- Connection.SavedQuery: name -> SQL, "?" by position
    name        TEXT PRIMARY KEY COLLATE NOCASE,
    sql         TEXT);

-- Each saved query: its callers, the parameters they add (in that order) and the columns they read.
INSERT INTO tSavedQuery (name, sql) VALUES
-- common.getStatus: ("UserName", name) -> NodeName, rights
('qUserRight',
 'SELECT r.NodeName, ur.Rights AS rights, r.NodeNumber FROM tUser u JOIN tUserRight ur ON ur.UserId = u.UserId JOIN tRights r ON r.NodeNumber = ur.RightId WHERE u.UserName = ? ORDER BY r.NodeNumber'),
-- ROC forms, DilConnection, frmNodeDirectory, frmViewNode, ROC.vb: (roctypeid, pointtype) ->
-- Item(0) parameterid, Item(1) pointtype, Item(2) parameter, length, datatype, name
('q_getParameter',
 'SELECT * FROM tROCParameters WHERE roctypeid = ? AND pointtype = ? ORDER BY parameter'),
-- InsertSystemVariable: (pointtype) -> as q_getParameter; the system variables are read before the
-- product is known, with the default ROC type 10 (DilConnection, frmNodeDirectory.4)
('q_getParameter_System',
 'SELECT * FROM tROCParameters WHERE pointtype = ? AND roctypeid = 10 ORDER BY parameter'),
-- opcode 180/181 callers: (roctypeid, pointtype, srno) -> parameterid, parameter, length, datatype
('q_point_para_length',
 'SELECT * FROM tROCParameters WHERE roctypeid = ? AND pointtype = ? AND parameter = ?'),
-- opcode 6 (and 120) replies: (ROCType, opcode) -> rows in parameter order with parameter_no,
-- Pk_opPara_id, length, datatype (Form2 also reads srno and fk_opPara_id)
('q_op_paralengh',
 'SELECT pk_opPara_id, roctypeid, opcode, parameter_no, parameter_no AS srno, pk_opPara_id AS fk_opPara_id, length, datatype, name FROM tROCOpcodePara WHERE roctypeid = ? AND opcode = ? ORDER BY parameter_no'),
-- Form2 (opcode 167 test): (Node_id, pointtype, logicnum) -> srno, fk_para_id, parameter, length, datatype
('qIOParaLength',
 'SELECT n.srno, n.fk_Para_id AS fk_para_id, p.parameter, p.length, p.datatype FROM tROCNodePointPara n JOIN tROCParameters p ON p.parameterid = n.fk_Para_id WHERE n.fk_node_id = ? AND n.pointtype = ? AND n.logicnumber = ? ORDER BY n.srno'),
-- frmTLP: (roctype, pointtype) -> Name, parameter
('q_TLP',
 'SELECT * FROM tROCParameters WHERE roctypeid = ? AND pointtype = ? ORDER BY parameter'),
-- frmTLP.LoadPointTypes: (roctype) -> pointtype, abbrev, description of the point types the type has
('q_PointType',
 'SELECT e.pointtype, e.abbrev, e.description FROM tROCEventPointTypes e WHERE e.pointtype IN (SELECT pointtype FROM tROCParameters WHERE roctypeid = ?) ORDER BY e.pointtype'),
-- frmROCEvents, ROC.MagnifyOpcode122Data: () -> pointtype, datalen, datatype, format in field order
('q_EventFormat',
 'SELECT pointtype, datalen, datatype, format FROM tROCEventFormat ORDER BY pointtype, srno'),
-- frmROCEvents: (roctypeid, pointype) -> parameter, Name
('q_EventParameter',
 'SELECT * FROM tROCParameters WHERE roctypeid = ? AND pointtype = ? ORDER BY parameter'),
-- frmROCAlarms: (Highnibble, alarmcode) -> alarm
('qAlarm',
 'SELECT description AS alarm FROM tROCNibble WHERE abbrev = ''H'' AND alarmtype = ? AND alarmcode = ?'),
-- frmROCArchiveType: (roctypeid) -> pointtype, parameter, abbrev
('qArchivePointDefinition',
 'SELECT p.pointtype, p.parameter, p.name, e.abbrev FROM tROCParameters p LEFT JOIN tROCEventPointTypes e ON e.pointtype = p.pointtype WHERE p.roctypeid = ? ORDER BY p.pointtype, p.parameter'),
-- frmCalibReport: (node_id) -> the node's I/O
('q_getIO',
 'SELECT * FROM tROCExistIOLogicNum WHERE fk_node_id = ? ORDER BY pointtype, logicnumber'),
-- (no caller) the node's physical I/O by slot
('qPhysicalIO',
 'SELECT * FROM tROCExistIOLogicNum WHERE fk_node_id = ? ORDER BY slotno, logicnumber'),
-- frmViewNode.displayNodeInfo: (node_id) -> the tNode columns, make, product_table
('q_getNodeInfo',
 'SELECT n.*, m.make, m.product_table FROM tNode n LEFT JOIN tMake m ON m.pk_make_id = n.fk_make_id WHERE n.pk_node_id = ?'),
-- (no caller) every node with its make
('qNode',
 'SELECT n.*, m.make, m.product_table FROM tNode n LEFT JOIN tMake m ON m.pk_make_id = n.fk_make_id ORDER BY n.node_name'),
-- (no caller) Bristol products with their type names
('qBristolProduct',
 'SELECT p.pk_bristolTypeId, p.name, p.codeversion, t.description FROM tBristolProduct p LEFT JOIN tBristolTypes t ON t.BristolTypeID = p.name ORDER BY p.pk_bristolTypeId'),
-- (no caller) ROC products
('qRocProduct',
 'SELECT * FROM tRocTypes ORDER BY ROCTypeId'),
-- DilConnection.GetRTUVar: (@desc = first 3 characters of PRJ NAME, @CodeVer) -> Item(0) the BristolType
('qBristolProduct_Bristoltype',
 'SELECT pk_bristolTypeId FROM tBristolProduct WHERE description = ? AND codeversion = ?'),
-- frmNodeDirectory.2: (BristolType) -> description (TeleCorrector, TeleFlow clear MICROFLOW)
('qGetBristolProdName',
 'SELECT t.description, p.pk_bristolTypeId, p.codeversion FROM tBristolProduct p JOIN tBristolTypes t ON t.BristolTypeID = p.name WHERE p.pk_bristolTypeId = ?'),
-- frmBSAPMain.MeterVal, frmusBSAPMain.MeterVal: (@bristolType) -> every tAGAParameter row of the
-- meter type, in address order (the callers pick SubTag and RefNo with Select)
('qAGA3',  'SELECT * FROM tAGAParameter WHERE aga = 3 AND fk_bristolTypeId = ? ORDER BY Address'),
('qAGA7',  'SELECT * FROM tAGAParameter WHERE aga = 7 AND fk_bristolTypeId = ? ORDER BY Address'),
('qAGA9',  'SELECT * FROM tAGAParameter WHERE aga = 9 AND fk_bristolTypeId = ? ORDER BY Address'),
('qAGA11', 'SELECT * FROM tAGAParameter WHERE aga = 11 AND fk_bristolTypeId = ? ORDER BY Address'),
-- frmusBSAPMain.5: (@aga, @bristoltype, subtag) -> the logical (on/off, list reference 2) rows
('q_BooleanOnOff',
 'SELECT * FROM tAGAParameter WHERE aga = ? AND fk_bristolTypeId = ? AND SubTag = ? AND RefNo = 2 ORDER BY Address'),
-- (no caller) the node's history point definitions (point type 8)
('qGetHistoryPoints',
 'SELECT * FROM tROCNodePointPara WHERE fk_node_id = ? AND pointtype = 8 ORDER BY logicnumber, srno'),
-- frmViewHistory.CollectData: (NodeId, StreamNo, HistoryTypeId) -> ColumnID, ColumnName
('qColumnHeader',
 'SELECT * FROM tROCColumnHeader WHERE NodeID = ? AND StreamNo = ? AND HistoryTypeID = ? ORDER BY ColumnID'),
-- frmViewHistory.CollectData: (NodeId, StreamNo, HistoryTypeId, from, to as yyyy-MM-dd HH:mm:ss)
-- -> Time1, ColumnID, Value1 in time order
('qHistoricalData',
 'SELECT t.Time1 AS Time1, c.ColumnName, d.Value1 AS Value1, t.TimeStampID, c.ColumnID FROM tROCTimeStamp t JOIN tROCData d ON d.TimeStampID = t.TimeStampID JOIN tROCColumnHeader c ON c.ColumnID = d.ColumnID WHERE t.NodeID = ? AND t.StreamNo = ? AND t.HistoryTypeID = ? AND t.Time1 BETWEEN ? AND ? ORDER BY t.Time1, c.ColumnID'),
-- frmGraph.fillGraph, frmBarGraph.fillGraph: (NodeId, StreamNo, HistoryTypeId, ColumnName, from,
-- to) -> time1, value1 of that column in time order
('qGraphData',
 'SELECT t.Time1 AS time1, d.Value1 AS value1 FROM tROCTimeStamp t JOIN tROCData d ON d.TimeStampID = t.TimeStampID JOIN tROCColumnHeader c ON c.ColumnID = d.ColumnID WHERE t.NodeID = ? AND t.StreamNo = ? AND t.HistoryTypeID = ? AND c.ColumnName = ? AND t.Time1 BETWEEN ? AND ? ORDER BY t.Time1'),
-- frmBsapArchive, frmusbsapArchive: (nodeId, StreamNo, HistoryTypeId) -> MaxTime (a date; no row
-- when nothing is saved)
('qMaxTime',
 'SELECT Time1 AS MaxTime FROM tROCTimeStamp WHERE NodeID = ? AND StreamNo = ? AND HistoryTypeID = ? ORDER BY Time1 DESC LIMIT 1'),
-- frmNodeDirectory.2, frmNodeConfiguration (SpDeleteQuery): (nodeid) deletes the node's saved
-- values; the callers then delete its time stamps and column headers
('qDeleteHisoryData',
 'DELETE FROM tROCData WHERE TimeStampID IN (SELECT TimeStampID FROM tROCTimeStamp WHERE NodeID = ?)'),
-- frmListPara: (listNum = tSpecialList.pk_list) -> para_num, para_name not yet in the list
('qUnassignParameter',
 'SELECT Para_Num AS para_num, Para_Name AS para_name FROM tSpecialParameter WHERE is_deleted = 0 AND Para_Num NOT IN (SELECT ParaNum FROM tSpecialListParameter WHERE ListNum = ?) ORDER BY Para_Num'),
-- frmListPara: (listNum) -> para_num, para_name in the list
('qAssignParameter',
 'SELECT s.Para_Num AS para_num, s.Para_Name AS para_name FROM tSpecialListParameter lp JOIN tSpecialParameter s ON s.Para_Num = lp.ParaNum WHERE lp.ListNum = ? ORDER BY lp.Id'),
-- frmFetchSpecialList: (listNum = pk_list) -> ListName, ListNum, para_name
('qSpecialListParaName',
 'SELECT l.ListName, l.ListNum, s.Para_Name AS para_name, s.Para_Num AS para_num FROM tSpecialList l JOIN tSpecialListParameter lp ON lp.ListNum = l.pk_list JOIN tSpecialParameter s ON s.Para_Num = lp.ParaNum WHERE l.pk_list = ? ORDER BY lp.Id');

-- ---------------------------------------------------------------- seed rows

-- Rights tree (frmUser.loadrights: roots NodeLevel 0 ordered by NodeNumber, children by NodeParent;
-- a user's Rights string holds one digit per child, in child order). Root names are those that
-- common.getStatus reads through qUserRight. Children from the Check_Right calls: Node "1000" New
-- (RMISMain), "0100" Modify, "0010" Connect, "0001" Delete (frmNodeDirectory.7); User "100" Add,
-- "010" Modify, "001" Delete (frmUser.UserRight); the device pages "10" View and "01" Modify
-- (frmMeterSetUp.4: only "01" may apply); Archive, Audit, List, Signal Search "1" View.
INSERT INTO tRights (NodeNumber, NodeName, NodeLevel, NodeParent) VALUES
(1, 'Node', 0, 0), (2, 'User', 0, 0), (3, 'Meter', 0, 0), (4, 'GC', 0, 0), (5, 'Archive', 0, 0),
(6, 'Audit', 0, 0), (7, 'PID', 0, 0), (8, 'I/O', 0, 0), (9, 'Alarm', 0, 0), (10, 'Error Curve', 0, 0),
(11, 'Keypad', 0, 0), (12, 'Constant', 0, 0), (13, 'List', 0, 0), (14, 'Signal Search', 0, 0),
(15, 'SMS Configuration', 0, 0), (16, 'Aga10', 0, 0), (17, 'Metering Type', 0, 0),
(101, 'New', 1, 1), (102, 'Modify', 1, 1), (103, 'Connect', 1, 1), (104, 'Delete', 1, 1),
(201, 'Add', 1, 2), (202, 'Modify', 1, 2), (203, 'Delete', 1, 2),
(301, 'View', 1, 3), (302, 'Modify', 1, 3),
(401, 'View', 1, 4), (402, 'Modify', 1, 4),
(501, 'View', 1, 5),
(601, 'View', 1, 6),
(701, 'View', 1, 7), (702, 'Modify', 1, 7),
(801, 'View', 1, 8), (802, 'Modify', 1, 8),
(901, 'View', 1, 9), (902, 'Modify', 1, 9),
(1001, 'View', 1, 10), (1002, 'Modify', 1, 10),
(1101, 'View', 1, 11), (1102, 'Modify', 1, 11),
(1201, 'View', 1, 12), (1202, 'Modify', 1, 12),
(1301, 'View', 1, 13),
(1401, 'View', 1, 14),
(1501, 'View', 1, 15), (1502, 'Modify', 1, 15),
(1601, 'View', 1, 16), (1602, 'Modify', 1, 16),
(1701, 'View', 1, 17), (1702, 'Modify', 1, 17);

-- Makes (frmNodeConfiguration: "Bristol" reads BristolTypeID from tBristolTypes, "FCD" reads
-- ROCTypeId from tRocTypes; FrmNode names the same two product tables)
INSERT INTO tMake (pk_make_id, make, product_table) VALUES
(1, 'Bristol', 'tBristolTypes'),
(2, 'FCD', 'tRocTypes');

-- Protocols (frmNodeConfiguration sets "BSAP" for Bristol and "ROC" for FCD)
INSERT INTO tProtocol (pk_protocol_id, protocol) VALUES (1, 'BSAP'), (2, 'ROC');

-- AGA types (frmBSAPMain.MeterVal handles AGA 3, 7, 9 and 11; the stored key is the AGA number,
-- as Aga_stream and tStream.aga hold it; labels as "Stream-2(AGA-7)" in frmBSAPMain.2)
INSERT INTO tAga (pk_aga, AgaDescription) VALUES
(3, 'AGA-3'), (7, 'AGA-7'), (9, 'AGA-9'), (11, 'AGA-11');

-- Bristol product types (frmNodeDirectory.2: TeleCorrector and TeleFlow clear MICROFLOW, any other
-- description sets it)
INSERT INTO tBristolTypes (BristolTypeID, description) VALUES
(1, 'TeleCorrector'), (2, 'TeleFlow'), (3, 'MicroFlow');

-- Bristol products: one per type and code version (frmNodeConfiguration: "Old" version with one
-- stream = 1, more streams = 2, "New" = 3; DilConnection: 3 when the project name holds "RAS").
-- description is the product code in the RTU's project name (PRJ NAME characters 1-3, US PRJ NAME
-- characters 5-7) that qBristolProduct_Bristoltype matches (TeleFlow: MRK and RAS, GetRTUVar's "Mark"
-- and "RAS" types); pk_bristolTypeId is the BristolType of the BSAP pages.
INSERT INTO tBristolProduct (pk_bristolTypeId, name, codeversion, description) VALUES
(1, 1, 1, 'TCR'), (2, 1, 2, 'TCR'), (3, 1, 3, 'TCR'),
(4, 2, 1, 'MRK'), (5, 2, 2, 'MRK'), (6, 2, 3, 'RAS'),
(7, 3, 1, 'MFL'), (8, 3, 2, 'MFL'), (9, 3, 3, 'MFL');

-- ROC types (DilConnection/frmNodeDirectory.4: model codes 107, 101/103, 500 (FB503/FB504 by
-- configuration parameter 18), 407; FB104 in the product tests; RocType 10 is the type used until
-- the product is known and the one frmViewNode reads FB107 I/O with, so FB107 is 10)
INSERT INTO tRocTypes (ROCTypeId, ROCDescription) VALUES
(10, 'FB107'), (11, 'FB103'), (12, 'FB104'), (13, 'FB503'), (14, 'FB504'), (15, 'FB407');

-- Common settings (common.getConfig's defaults when no row exists: logging on, precision 4;
-- special lists on: frmCommonSettings keeps their check box hidden, so the flag comes from here)
INSERT INTO tlog_gen (Pk, log_gen, prec, specLst) VALUES (1, 1, 4, 1);

-- Number of special lists (frmList: "With max_list 5 and 5 lists, Add is disabled")
INSERT INTO tmaxSpecialList (pk_max, max_list) VALUES (1, 5);

-- BSAP unit codes (frmUMeter, frmUMeterAga7, frmUIO, frmusBSAPMain.6 look up Name by Abbrev and the
-- code the RTU returns as srno); plain names, code 0 first; Flow and Accum names hold a "/"
-- (frmusBSAPMain.6 shows the part before it as the volume unit), and it joins the Erate name with
-- "/" and the Time name
INSERT INTO tBsapUnits (Abbrev, srno, Name) VALUES
('Length', 0, 'inch'), ('Length', 1, 'mm'),
('Pressure', 0, 'psi'), ('Pressure', 1, 'kPa'), ('Pressure', 2, 'bar'), ('Pressure', 3, 'inH2O'),
('Temp', 0, 'degF'), ('Temp', 1, 'degC'),
('Visc', 0, 'cP'), ('Visc', 1, 'lb/ft-s'),
('Energy', 0, 'BTU'), ('Energy', 1, 'MJ'),
('Flow', 0, 'ft3/h'), ('Flow', 1, 'm3/h'),
('Erate', 0, 'BTU'), ('Erate', 1, 'MJ'),
('Time', 0, 'hour'), ('Time', 1, 'day'),
('Accum', 0, 'ft3/d'), ('Accum', 1, 'm3/d');

-- Bristol signals read at connect time (DilConnection.GetRTUVar, frmNodeDirectory.3, frmBSAPMain,
-- frmusBSAPMain, frmTime, frmTeleclock, frmBSAPSMS select DTSpecial rows by these Desc values;
-- Special_id is the DTSpecial row, signal_name the RTU signal read by name, a global variable
-- named @GV.<name> as Form4 reads @GV.ESV2_TRAVELTIME)
INSERT INTO tBristolSignal (Special_id, signal_desc, signal_name) VALUES
(1, 'AGA STR1', '@GV.AGA_STR1'), (2, 'AGA STR2', '@GV.AGA_STR2'),
(3, 'AGA STR3', '@GV.AGA_STR3'), (4, 'AGA STR4', '@GV.AGA_STR4'),
(5, 'US AGA STR1', '@GV.US_AGA_STR1'), (6, 'US AGA STR2', '@GV.US_AGA_STR2'),
(7, 'US AGA STR3', '@GV.US_AGA_STR3'), (8, 'US AGA STR4', '@GV.US_AGA_STR4'),
(9, 'PRJ NAME', '@GV.PRJ_NAME'), (10, 'US PRJ NAME', '@GV.US_PRJ_NAME'),
(11, 'TIME', '@GV.TIME'), (12, 'TeleTime', '@GV.TELE_TIME'), (13, 'SMS Alert', '@GV.SMS_ALERT');

-- Stream lists (frmBSAPMain.getListNo and the BSAP pages read List1..List6 by product, stream and
-- aga; list 3 falls back to 125 when 0): plain numbering, list n of stream s is s*10+n, for every
-- product, stream 1-4 and AGA type
INSERT INTO tStream (fk_bristolTypeId, stream_no, aga, List1, List2, List3, List4, List5, List6)
SELECT p.pk_bristolTypeId, s.n, a.pk_aga, s.n*10+1, s.n*10+2, s.n*10+3, s.n*10+4, s.n*10+5, s.n*10+6
FROM tBristolProduct p, tAga a,
     (SELECT 1 AS n UNION ALL SELECT 2 UNION ALL SELECT 3 UNION ALL SELECT 4) s
ORDER BY p.pk_bristolTypeId, s.n, a.pk_aga;


-- ---------------------------------------------------------------- ROC device definitions
-- ROC point types (Constants Pt*; abbreviations that frmTLP.para and frmROCEvents/frmROCArchiveType
-- show: AIN, AOU, DIN, DOU, PIN, MVS, FLW (FB407 meter, Constants.PtMRV407), AGANEW (meter run
-- set-up, frmMeterSetUp) and FLWNEW (meter values, frmMeterValue103); the others from the
-- Constants names)
INSERT INTO tROCEventPointTypes (pointtype, abbrev, description) VALUES
(1, 'DIN', 'Discrete Input'), (2, 'DOU', 'Discrete Output'), (3, 'AIN', 'Analog Input'),
(4, 'AOU', 'Analog Output'), (5, 'PIN', 'Pulse Input'), (6, 'PID', 'PID (FB407)'),
(7, 'FLW', 'Meter Run Values (FB407)'), (8, 'HST', 'History'), (10, 'MV1', 'Meter Values 1'),
(12, 'CLK', 'Clock'), (13, 'FLG', 'System Flags'), (15, 'SYS', 'System Variables'),
(17, 'SFT', 'Soft Points'), (20, 'DIA', 'Diagnostic'), (40, 'MVS', 'MVS'),
(41, 'RUN', 'Meter Run (FB407)'), (42, 'MV2', 'Meter Values 2'), (46, 'AGANEW', 'Meter Run'),
(47, 'FLWNEW', 'Meter Run Values'), (48, 'PID', 'PID'), (86, 'EHS', 'Extended History');

-- Opcode 6 (configuration) reply fields, read in parameter order by ROC.MagnifyOpCode6, which
-- knows INT8, AC and NA: parameters 0-39, one byte each (DilConnection/frmViewNode read 4 = meter
-- runs, 6 = PIDs, 16 = soft points, 18 = 4 for FB503, 39 = MVS); opcode 120 (history pointers
-- 0-3, 6, 11 (240 for FB407/103/104), 12) parameters 0-12, one byte each
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 39)
INSERT INTO tROCOpcodePara (roctypeid, opcode, parameter_no, length, datatype, name)
SELECT r.ROCTypeId, 6, n.i, 1, 'INT8',
       CASE n.i WHEN 4 THEN 'Meter Runs' WHEN 6 THEN 'PID Points' WHEN 16 THEN 'Soft Points'
                WHEN 18 THEN 'Product Option' WHEN 39 THEN 'MVS Points' ELSE 'Parameter ' || n.i END
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 12)
INSERT INTO tROCOpcodePara (roctypeid, opcode, parameter_no, length, datatype, name)
SELECT r.ROCTypeId, 120, n.i, 1, 'INT8', 'Pointer ' || n.i
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;

-- ROC parameters read at connect time, for every ROC type (ROC.MagnifyResponseOpcode167 sizes
-- each value by length and datatype):
-- point type 15, system variables 0-25 (ROC.ROCSystemVariable(25) reads 0-24, opcode 180 reads
-- 25): 0 address, 1 group (frmNodeDirectory.4), 2 meter id (AC, frmMeterSetUp.3 "Change MeterId"),
-- 10 contract hour (frmMeterSetUp.3), 24 model code 107/101/103/500/407 (UINT16), 25 units (0 US)
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 25)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 15, n.i, r.ROCTypeId,
       CASE n.i WHEN 2 THEN 20 WHEN 24 THEN 2 ELSE 1 END,
       CASE n.i WHEN 2 THEN 'AC' WHEN 24 THEN 'UINT16' ELSE 'UINT8' END,
       CASE n.i WHEN 0 THEN 'Address' WHEN 1 THEN 'Group' WHEN 2 THEN 'Meter ID'
                WHEN 10 THEN 'Contract Hour' WHEN 24 THEN 'Device Type' WHEN 25 THEN 'Units'
                ELSE 'Parameter ' || n.i END,
       'System Variables'
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;
-- point type 12, clock 0-9 (frmClock, frmROCEvents.LoadTime: 0 seconds, 1 minutes, 2 hour, 3 day,
-- 4 month, 5 two-digit year, 7 day of week, 9 century)
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 9)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 12, n.i, r.ROCTypeId, 1, 'UINT8',
       CASE n.i WHEN 0 THEN 'Seconds' WHEN 1 THEN 'Minutes' WHEN 2 THEN 'Hour' WHEN 3 THEN 'Day'
                WHEN 4 THEN 'Month' WHEN 5 THEN 'Year' WHEN 7 THEN 'Day of Week'
                WHEN 9 THEN 'Century' ELSE 'Parameter ' || n.i END,
       'Clock'
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;
-- point type 13, system flags 0-29 (FB103 reads them all by opcode 167; flag 26 is the I/O
-- configuration, DilConnection.InsertIO103)
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 29)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 13, n.i, r.ROCTypeId, 1, 'UINT8',
       CASE n.i WHEN 26 THEN 'I/O Configuration' ELSE 'Flag ' || n.i END, 'System Flags'
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;
-- point type 20, module information 0-11 (ROC.ROCModuleInformation reads parameter 0, the module
-- type (23, 25, 29 carry I/O), and 11, the module's I/O bitmap, of modules 0-11)
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 11)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 20, n.i, r.ROCTypeId, 1, 'UINT8',
       CASE n.i WHEN 0 THEN 'Module Type' WHEN 11 THEN 'I/O Bitmap' ELSE 'Parameter ' || n.i END,
       'Diagnostic'
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;

-- I/O logic numbers (DilConnection.InsertIoLogicNum and the InsertIO* builders select a row by
-- description AI/AO/DI/DO/PI, srno (the digit of "AI1".."DI8" from findSlotWiseIO/findSlotWiseIO1),
-- slotno and ROC type, and take logicnumber and name): slots 0-7, eight of each kind, logic number
-- slot*8 + srno - 1; slotno -1 rows are the node-wide points added to every node
WITH RECURSIVE s(slot) AS (SELECT 0 UNION ALL SELECT slot + 1 FROM s WHERE slot < 7),
     k(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM k WHERE i < 8),
     io(description, pointtype) AS (VALUES ('AI', 3), ('AO', 4), ('DI', 1), ('DO', 2), ('PI', 5))
INSERT INTO tROCLogicNumber (logicnumber, pointtype, Description, slotno, srno, RocTypeId, name)
SELECT s.slot * 8 + k.i - 1, io.pointtype, io.description, s.slot, k.i, r.ROCTypeId,
       io.description || ' ' || s.slot || '-' || k.i
FROM tRocTypes r, s, k, io ORDER BY r.ROCTypeId, s.slot, io.pointtype, k.i;
INSERT INTO tROCLogicNumber (logicnumber, pointtype, Description, slotno, srno, RocTypeId, name)
SELECT 0, 15, 'SYS', -1, 0, ROCTypeId, 'System Variables' FROM tRocTypes
UNION ALL SELECT 0, 12, 'CLK', -1, 0, ROCTypeId, 'Clock' FROM tRocTypes;

-- Alarm texts (frmROCAlarms: low nibble by Select("abbrev='L' and alarmtype="), high nibble and
-- alarm code through qAlarm); plain texts
INSERT INTO tROCNibble (abbrev, alarmtype, alarmcode, description) VALUES
('L', 0, 0, 'Clear'), ('L', 1, 0, 'Set'),
('H', 0, 0, 'Low Alarm'), ('H', 0, 1, 'Lo Lo Alarm'), ('H', 0, 2, 'High Alarm'),
('H', 0, 3, 'Hi Hi Alarm'), ('H', 0, 4, 'Rate Alarm'), ('H', 0, 5, 'Status Change'),
('H', 0, 6, 'Point Fail'), ('H', 0, 7, 'Manual Mode');

-- == bsapmain seeds ==
-- Stream monitor parameters of a US unit (frmusBSAPMain.MonitorData: SummaryVal's SubTag 37,
-- RefNo 1), read from List1 of the stream (tStream: list 11 for stream 1, 21 for stream 2).
-- Address is the position in that list, ViewIndex the monitor box T<n> the value goes to (DP or
-- frequency T3). For the US product the stand-in's example unit reports: RAS (6). The non-US
-- monitor (frmBSAPMain.MonitorData) reads the meter, totalizer and clock rows of the pages
-- (SubTag 14/15, 18, 5; "bsappages seeds"): it has no rows of its own.
INSERT INTO tAGAParameter (fk_bristolTypeId, aga, parameter, Tag, RefNo, SubTag, Address, ViewIndex) VALUES
(6, 3, 1, 1, 1, 37, 1, 3), (6, 3, 2, 1, 1, 37, 2, 2), (6, 3, 3, 1, 1, 37, 3, 4),
(6, 3, 4, 1, 1, 37, 4, 8),
(6, 7, 1, 1, 1, 37, 1, 3), (6, 7, 2, 1, 1, 37, 2, 2), (6, 7, 3, 1, 1, 37, 3, 4),
(6, 7, 4, 1, 1, 37, 4, 8);


-- == bsappages seeds ==
-- BSAP pages (frmBSAPMain.SelectData/SelectData_Tele, frmusBSAPMain.SelectData and the pages they
-- host): tAGAParameter rows, one per field a page shows. ViewIndex is the index the page reads
-- (the number in its control names: T12 reads para_val(12), B5 bool_val(5)); Address is the
-- field's place in the stream's list (tStream: List1 for RefNo 1, List2 for the on/off points of
-- RefNo 2, stream 1's List5/List6 for RefNo 5/6); parameter repeats ViewIndex. The loaders read
-- one SubTag's rows in address order and take the first and last as the range to read, so the
-- addresses of one SubTag and RefNo follow each other. SubTags are the numbers the loaders pass:
-- meter 14/15/16 (AGA-3/7/9, MeterVal's tag_no), 22 (ISO, read again after Apply), 7 (alarms),
-- 13 (GC), 17 constants, 19 keypad, 18 totalizer, 32 error curve, 39 AGA-10, 26/27 AI/AO slots,
-- 28/29 DI/DO slots, 6 PID, 46 nomination, 5 clock, 23 I/O selection, 42 live I/O, 41 stream
-- selection; on a US unit 14/15 flow calculation and 2 I/O configuration. The layouts differ by
-- product: MF (MicroFlow products 7, 8: frmBSAPMeter, frmKeyPad, frmIOSlot, frmBsapPID, frmTime
-- ...), TL (TeleCorrector/TeleFlow 1, 2, 4, 5: frmTeleMeter, frmTeleIO, frmTelePID, frmTeleclock
-- ...), US (the "RAS" products of code version 3: 3, 6, 9: frmUMeter, frmUMeterAga7, frmUIO).
-- A US unit's on/off points take their captions from the row (on_text, off_text), the others
-- from the RTU. Each row of r below: layout, aga, SubTag, RefNo, first and last ViewIndex, first Address.
-- The clock's fields (frmTime 21-32, frmTeleclock 1-12: year, month, day, hour, minute, second to
-- set, then the same of the RTU's clock) are the same addresses in both layouts. The stand-in's
-- lists (stubs/BsapDevice/bristol.txt, bristol-us.txt, "bsappages data") hold these addresses.
WITH RECURSIVE
r(layout, aga, SubTag, RefNo, v, v1, a) AS (VALUES
('MF', 3, 14, 1, 1, 9, 1),
('MF', 3, 14, 1, 12, 17, 10),
('MF', 3, 14, 1, 20, 20, 16),
('MF', 3, 14, 1, 25, 27, 17),
('MF', 7, 15, 1, 1, 9, 1),
('MF', 7, 15, 1, 12, 17, 10),
('MF', 7, 15, 1, 20, 20, 16),
('MF', 7, 15, 1, 25, 27, 17),
('MF', 9, 16, 1, 1, 9, 1),
('MF', 9, 16, 1, 12, 17, 10),
('MF', 9, 16, 1, 20, 20, 16),
('MF', 9, 16, 1, 25, 27, 17),
('MF', 3, 22, 1, 10, 11, 20),
('MF', 3, 22, 1, 18, 18, 22),
('MF', 7, 22, 1, 10, 11, 20),
('MF', 7, 22, 1, 18, 18, 22),
('MF', 9, 22, 1, 10, 11, 20),
('MF', 9, 22, 1, 18, 18, 22),
('MF', 3, 7, 1, 34, 63, 23),
('MF', 7, 7, 1, 34, 63, 23),
('MF', 9, 7, 1, 34, 63, 23),
('MF', 3, 13, 1, 65, 86, 53),
('MF', 7, 13, 1, 65, 86, 53),
('MF', 9, 13, 1, 65, 86, 53),
('MF', 3, 14, 2, 1, 6, 1),
('MF', 3, 14, 2, 9, 9, 7),
('MF', 7, 15, 2, 1, 6, 1),
('MF', 7, 15, 2, 9, 9, 7),
('MF', 9, 16, 2, 1, 6, 1),
('MF', 9, 16, 2, 9, 9, 7),
('MF', 3, 22, 2, 7, 8, 8),
('MF', 3, 22, 2, 10, 10, 10),
('MF', 3, 22, 2, 29, 30, 11),
('MF', 7, 22, 2, 7, 8, 8),
('MF', 7, 22, 2, 10, 10, 10),
('MF', 7, 22, 2, 29, 30, 11),
('MF', 9, 22, 2, 7, 8, 8),
('MF', 9, 22, 2, 10, 10, 10),
('MF', 9, 22, 2, 29, 30, 11),
('MF', 3, 7, 2, 14, 18, 13),
('MF', 7, 7, 2, 14, 18, 13),
('MF', 9, 7, 2, 14, 18, 13),
('MF', 3, 17, 1, 1, 13, 75),
('MF', 3, 19, 1, 1, 12, 88),
('MF', 7, 19, 1, 1, 9, 75),
('MF', 9, 19, 1, 1, 9, 75),
('MF', 3, 18, 1, 87, 98, 100),
('MF', 7, 18, 1, 87, 104, 84),
('MF', 9, 18, 1, 87, 104, 84),
('MF', 7, 32, 1, 1, 20, 102),
('MF', 9, 39, 1, 1, 11, 102),
('MF', 3, 26, 1, 1, 17, 112),
('MF', 7, 26, 1, 1, 17, 112),
('MF', 9, 26, 1, 1, 17, 112),
('MF', 3, 27, 1, 1, 17, 129),
('MF', 7, 27, 1, 1, 17, 129),
('MF', 9, 27, 1, 1, 17, 129),
('MF', 3, 28, 2, 19, 24, 18),
('MF', 7, 28, 2, 19, 24, 18),
('MF', 9, 28, 2, 19, 24, 18),
('MF', 3, 29, 2, 25, 28, 24),
('MF', 7, 29, 2, 25, 26, 24),
('MF', 9, 29, 2, 25, 28, 24),
('MF', 3, 6, 1, 1, 13, 146),
('MF', 7, 6, 1, 1, 13, 122),
('MF', 9, 6, 1, 1, 13, 113),
('MF', 3, 6, 2, 12, 13, 28),
('MF', 7, 6, 2, 12, 13, 18),
('MF', 9, 6, 2, 12, 13, 18),
('MF', 3, 5, 1, 21, 32, 159),
('MF', 7, 5, 1, 21, 32, 135),
('MF', 9, 5, 1, 21, 32, 126),
('MF', 3, 23, 5, 1, 20, 1),
('MF', 3, 23, 5, 26, 27, 21),
('MF', 3, 23, 6, 1, 12, 1),
('MF', 3, 42, 5, 1, 27, 23),
('MF', 3, 42, 5, 32, 35, 50),
('MF', 3, 41, 5, 1, 4, 54),
('TL', 3, 14, 1, 1, 6, 171),
('TL', 3, 14, 1, 12, 14, 177),
('TL', 3, 14, 1, 16, 43, 180),
('TL', 3, 14, 1, 46, 46, 208),
('TL', 3, 14, 1, 84, 88, 209),
('TL', 7, 15, 1, 1, 6, 147),
('TL', 7, 15, 1, 12, 14, 153),
('TL', 7, 15, 1, 16, 43, 156),
('TL', 7, 15, 1, 46, 46, 184),
('TL', 7, 15, 1, 84, 88, 185),
('TL', 3, 7, 1, 48, 83, 214),
('TL', 7, 7, 1, 48, 83, 190),
('TL', 3, 14, 2, 1, 5, 30),
('TL', 3, 14, 2, 13, 15, 35),
('TL', 7, 15, 2, 1, 5, 20),
('TL', 7, 15, 2, 13, 15, 25),
('TL', 3, 7, 2, 6, 12, 38),
('TL', 7, 7, 2, 6, 12, 28),
('TL', 3, 17, 1, 1, 13, 250),
('TL', 7, 19, 1, 1, 1, 226),
('TL', 7, 19, 1, 3, 9, 227),
('TL', 3, 18, 1, 87, 98, 263),
('TL', 7, 18, 1, 87, 104, 234),
('TL', 7, 32, 1, 1, 20, 252),
('TL', 3, 26, 1, 1, 24, 275),
('TL', 7, 26, 1, 1, 24, 272),
('TL', 3, 28, 2, 1, 10, 45),
('TL', 7, 28, 2, 1, 10, 35),
('TL', 3, 29, 2, 11, 12, 55),
('TL', 7, 29, 2, 11, 12, 45),
('TL', 3, 6, 1, 1, 7, 299),
('TL', 3, 6, 1, 10, 17, 306),
('TL', 3, 6, 1, 23, 24, 314),
('TL', 7, 6, 1, 1, 7, 296),
('TL', 7, 6, 1, 10, 17, 303),
('TL', 7, 6, 1, 23, 24, 311),
('TL', 3, 6, 2, 1, 1, 57),
('TL', 3, 6, 2, 3, 6, 58),
('TL', 7, 6, 2, 1, 1, 47),
('TL', 7, 6, 2, 3, 6, 48),
('TL', 3, 46, 1, 1, 13, 316),
('TL', 3, 46, 1, 15, 22, 329),
('TL', 7, 46, 1, 1, 13, 313),
('TL', 7, 46, 1, 15, 22, 326),
('TL', 3, 46, 2, 1, 7, 62),
('TL', 7, 46, 2, 1, 7, 52),
('TL', 3, 5, 1, 1, 12, 159),
('TL', 7, 5, 1, 1, 12, 135),
('US', 3, 14, 2, 1, 5, 6),
('US', 3, 2, 2, 1, 5, 11),
('US', 7, 2, 2, 1, 5, 1),
('US', 3, 14, 1, 1, 38, 16),
('US', 7, 15, 1, 1, 17, 6),
('US', 3, 2, 1, 1, 29, 54),
('US', 3, 2, 1, 31, 31, 83),
('US', 7, 2, 1, 1, 29, 23),
('US', 7, 2, 1, 31, 31, 52)),
f(layout, aga, SubTag, RefNo, v, v1, a) AS (
    SELECT * FROM r UNION ALL SELECT layout, aga, SubTag, RefNo, v + 1, v1, a + 1 FROM f WHERE v < v1),
p(layout, product) AS (VALUES ('MF', 7), ('MF', 8), ('TL', 1), ('TL', 2), ('TL', 4), ('TL', 5),
    ('US', 3), ('US', 6), ('US', 9))
INSERT INTO tAGAParameter (fk_bristolTypeId, aga, parameter, RefNo, SubTag, Address, ViewIndex, on_text, off_text)
SELECT p.product, f.aga, f.v, f.RefNo, f.SubTag, f.a, f.v,
       CASE WHEN f.layout = 'US' AND f.RefNo = 2 THEN 'ON' END, CASE WHEN f.layout = 'US' AND f.RefNo = 2 THEN 'OFF' END
FROM f JOIN p ON p.layout = f.layout
ORDER BY p.product, f.aga, f.SubTag, f.RefNo, f.a;

-- == uspages seeds ==
-- US pages (frmusBSAPMain.SelectData, the Meter pages of a stream on the US products, code version
-- 3): Alarm Configuration (SubTag 7), Compressibility Setup (13), Gas Components (33), Communication
-- Settings (34), GC Range Setup (35). ViewIndex is the number in the page's control names (T12 shows
-- para_val(12), B1 bool_val(1)); parameter repeats it. The values (RefNo 1) are read from the
-- stream's List1 from Address 201 on, the on/off points (RefNo 2, captions on_text/off_text) from its
-- List2 from Address 401 on (stand-in: bristol-us.txt, "uspages data"). Each row of r: SubTag,
-- RefNo, number of fields, first Address, on and off captions.
WITH RECURSIVE
r(SubTag, RefNo, n, a, on_text, off_text) AS (VALUES
(7, 1, 35, 201, NULL, NULL), (13, 1, 31, 236, NULL, NULL), (33, 1, 12, 267, NULL, NULL),
(34, 1, 6, 279, NULL, NULL), (35, 1, 33, 285, NULL, NULL),
(7, 2, 5, 401, 'Enable', 'Disable'), (13, 2, 1, 406, 'Method 1', 'Method 2'),
(33, 2, 1, 407, 'Live GC', 'Fixed'), (34, 2, 1, 408, 'Enable', 'Disable')),
v(SubTag, RefNo, i) AS (SELECT SubTag, RefNo, 1 FROM r
 UNION ALL SELECT v.SubTag, v.RefNo, v.i + 1 FROM v JOIN r USING (SubTag, RefNo) WHERE v.i < r.n)
INSERT INTO tAGAParameter (fk_bristolTypeId, aga, parameter, RefNo, SubTag, Address, ViewIndex, on_text, off_text)
SELECT p.pk_bristolTypeId, g.aga, v.i, v.RefNo, v.SubTag, r.a + v.i - 1, v.i, r.on_text, r.off_text
FROM v JOIN r USING (SubTag, RefNo), tBristolProduct p, (SELECT 3 AS aga UNION ALL SELECT 7) g
WHERE p.codeversion = 3 ORDER BY p.pk_bristolTypeId, g.aga, v.SubTag, v.RefNo, v.i;
-- SMS configuration (frmBSAPMain.SMSVal: aga 3, SubTag 38) on the other products: the values
-- (RefNo 3) from stream 1's List3 and the on/off points (RefNo 4) from its List4, from Address 1 on
-- (stand-in: bristol.txt, "uspages data"); the captions come from the RTU.
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 4)
INSERT INTO tAGAParameter (fk_bristolTypeId, aga, parameter, RefNo, SubTag, Address, ViewIndex)
SELECT p.pk_bristolTypeId, 3, n.i, r.RefNo, 38, n.i, n.i
FROM tBristolProduct p, n, (SELECT 3 AS RefNo, 4 AS last UNION ALL SELECT 4, 2) r
WHERE p.codeversion <> 3 AND n.i <= r.last ORDER BY p.pk_bristolTypeId, r.RefNo, n.i;


-- == rocmain seeds ==
-- History points (frmmain.HistorySetup reads every parameter of point types 8 and 86 into
-- tROCNodePointPara; frmROCArchiveType.LoadPoints takes them in groups of four ordered by srno:
-- +1 the logged point as a TLP "type,logic,parameter", +2 the archive type (findArchiveType: 64-66
-- FST, 128 Avg, 129 accumulate with averaging type 10-13, 130 current value, 134 total), +3 the
-- averaging type; point type 86 leaves out its parameters 0 and 1)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT p.pt, p.parameter, r.ROCTypeId, p.length, p.datatype, p.name, p.description
FROM tRocTypes r,
     (SELECT 8 AS pt, 0 AS parameter, 10 AS length, 'AC' AS datatype, 'Point Tag' AS name, 'History' AS description
      UNION ALL SELECT 8, 1, 3, 'TLP', 'History Log Point', 'History'
      UNION ALL SELECT 8, 2, 1, 'UINT8', 'Archive Type', 'History'
      UNION ALL SELECT 8, 3, 1, 'UINT8', 'Averaging Type', 'History'
      UNION ALL SELECT 86, 0, 1, 'UINT8', 'Extended Points', 'Extended History'
      UNION ALL SELECT 86, 1, 1, 'UINT8', 'Sample Interval', 'Extended History'
      UNION ALL SELECT 86, 2, 10, 'AC', 'Point Tag', 'Extended History'
      UNION ALL SELECT 86, 3, 3, 'TLP', 'History Log Point', 'Extended History'
      UNION ALL SELECT 86, 4, 1, 'UINT8', 'Archive Type', 'Extended History'
      UNION ALL SELECT 86, 5, 1, 'UINT8', 'Averaging Type', 'Extended History') p
ORDER BY r.ROCTypeId, p.pt, p.parameter;

-- Opcode replies decoded field by field through q_op_paralengh (frmmain routes them to
-- frmROCArchive.archive_val): 126 minute history (fillMinutelyGrid: 0 history point, 1 current
-- minute, 2-61 the values of minutes 0-59); 105 min/max (fillMinMaxGrid: 0 history point, 1
-- archive type, 2-4 the logged point type, logic number, parameter, 5 current value, 6/7 today's
-- min/max since the contract hour, 8-12 and 13-17 their times (second, minute, hour, day, month),
-- 18/19 yesterday's min/max, 20-24 and 25-29 their times, 30 the last period's value); 165 (FB407
-- history configuration, frmROCArchiveType reads DtHistory as pairs: archive type, logged point)
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 61)
INSERT INTO tROCOpcodePara (roctypeid, opcode, parameter_no, length, datatype, name)
SELECT r.ROCTypeId, 126, n.i, CASE WHEN n.i < 2 THEN 1 ELSE 4 END,
       CASE WHEN n.i < 2 THEN 'INT8' ELSE 'FL' END,
       CASE n.i WHEN 0 THEN 'History Point' WHEN 1 THEN 'Current Minute' ELSE 'Minute ' || (n.i - 2) END
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 30)
INSERT INTO tROCOpcodePara (roctypeid, opcode, parameter_no, length, datatype, name)
SELECT r.ROCTypeId, 105, n.i, CASE WHEN n.i IN (5, 6, 7, 18, 19, 30) THEN 4 ELSE 1 END,
       CASE WHEN n.i IN (5, 6, 7, 18, 19, 30) THEN 'FL' ELSE 'INT8' END,
       CASE n.i WHEN 0 THEN 'History Point' WHEN 1 THEN 'Archive Type' WHEN 2 THEN 'Point Type'
                WHEN 3 THEN 'Logic Number' WHEN 4 THEN 'Parameter' WHEN 5 THEN 'Current Value'
                WHEN 6 THEN 'Minimum Today' WHEN 7 THEN 'Maximum Today' WHEN 18 THEN 'Minimum Yesterday'
                WHEN 19 THEN 'Maximum Yesterday' WHEN 30 THEN 'Last Period Value' ELSE 'Time ' || n.i END
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 31)
INSERT INTO tROCOpcodePara (roctypeid, opcode, parameter_no, length, datatype, name)
SELECT 15, 165, n.i, CASE n.i % 2 WHEN 0 THEN 1 ELSE 3 END, CASE n.i % 2 WHEN 0 THEN 'INT8' ELSE 'TLP' END,
       CASE n.i % 2 WHEN 0 THEN 'Archive Type ' ELSE 'History Log Point ' END || (n.i / 2 + 1)
FROM n ORDER BY n.i;

-- Event record fields (q_EventFormat; ROC.MagnifyOpcode122Data reads a point type byte, then the
-- rows of that point type; frmROCEvents.fillDataGrid takes 14 values a record: +1 parameter,
-- +2-+7 second, minute, hour, day, month, year, +8 logic number, +9 the ID (operator), +10/+11 old
-- and new value, typed by the parameter for format 2 (a parameter change), 22 bytes in all);
-- point type 0 is an empty log slot (format 5, nothing shown)
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 12)
INSERT INTO tROCEventFormat (pointtype, srno, datalen, datatype, format)
SELECT t.pointtype, n.i,
       CASE n.i WHEN 8 THEN 3 WHEN 9 THEN 4 WHEN 10 THEN 4 ELSE 1 END,
       CASE n.i WHEN 8 THEN 'AC' WHEN 9 THEN 'FL' WHEN 10 THEN 'FL' ELSE 'INT8' END,
       CASE t.pointtype WHEN 0 THEN 5 ELSE 2 END
FROM (SELECT 0 AS pointtype UNION SELECT pointtype FROM tROCEventPointTypes) t, n
ORDER BY t.pointtype, n.i;



-- == rocpages seeds ==
-- ROC point parameters the session pages read and write with opcodes 167/180/181 (frmmain.ReadPoint
-- reads parameters 0 to count-1, so each point type is numbered without gaps up to the highest
-- parameter its page uses). Lengths and datatypes follow each page's use of the value: text boxes
-- of tags and units are AC, values the page reads bit by bit with Mid() are BIN, the radio-button
-- choices 0/1/2 are UINT8, values shown /20 and written *20 are UINT16 (INT16 for raw A/D
-- counts), the "..." point pickers (frmTLP) are TLP, the rest FL. Names from the pages' labels.
-- AI (3), frmAIValue_107 (labels "(n)"; calibration: 17 raw input, 25-29 zero/mid/span values,
-- 31 set value, 34 calibration mode, 35 calibration type)
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 35)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 3, n.i, r.ROCTypeId,
       CASE WHEN n.i IN (0, 1) THEN 10 WHEN n.i IN (15, 16, 34, 35) THEN 1
            WHEN n.i IN (2, 3, 4, 5, 17, 18, 20, 21, 22, 23, 24) THEN 2 ELSE 4 END,
       CASE WHEN n.i IN (0, 1) THEN 'AC' WHEN n.i IN (15, 16) THEN 'BIN' WHEN n.i IN (34, 35) THEN 'UINT8'
            WHEN n.i IN (4, 5, 17, 20, 21, 22, 23, 24) THEN 'INT16' WHEN n.i IN (2, 3, 18) THEN 'UINT16'
            ELSE 'FL' END,
       CASE n.i WHEN 0 THEN 'Point Tag' WHEN 1 THEN 'Units' WHEN 2 THEN 'Scan Period' WHEN 3 THEN 'Filter'
                WHEN 4 THEN 'Adjusted A/D 0%' WHEN 5 THEN 'Adjusted A/D 100%' WHEN 6 THEN 'Low Reading EU'
                WHEN 7 THEN 'High Reading EU' WHEN 8 THEN 'Low Alarm EU' WHEN 9 THEN 'High Alarm EU'
                WHEN 10 THEN 'Low Low Alarm EU' WHEN 11 THEN 'High High Alarm EU' WHEN 12 THEN 'Rate Alarm EU'
                WHEN 13 THEN 'Alarm Deadband' WHEN 14 THEN 'Filtered EU' WHEN 15 THEN 'Mode'
                WHEN 16 THEN 'Alarm Code' WHEN 17 THEN 'Raw A/D Input' WHEN 18 THEN 'Actual Scan'
                WHEN 19 THEN 'Fault Value EU' WHEN 31 THEN 'Calibration Set Value'
                WHEN 34 THEN 'Calibration Mode' WHEN 35 THEN 'Calibration Type' ELSE 'Parameter ' || n.i END,
       'Analog Input'
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;
-- PI (5), frmPIValue (labels "(n)"; 2, 3 and 20 radio choices, 4 filter count, 5 scan period /20,
-- 14 mode and 15 alarm code bits)
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 21)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 5, n.i, r.ROCTypeId,
       CASE WHEN n.i IN (0, 1) THEN 10 WHEN n.i IN (2, 3, 4, 14, 15, 20) THEN 1 WHEN n.i = 5 THEN 2 ELSE 4 END,
       CASE WHEN n.i IN (0, 1) THEN 'AC' WHEN n.i IN (14, 15) THEN 'BIN' WHEN n.i IN (2, 3, 4, 20) THEN 'UINT8'
            WHEN n.i = 5 THEN 'UINT16' WHEN n.i = 16 THEN 'UINT32' ELSE 'FL' END,
       CASE n.i WHEN 0 THEN 'Point Tag' WHEN 1 THEN 'Units' WHEN 4 THEN 'Filter' WHEN 5 THEN 'Scan Period'
                WHEN 6 THEN 'Conversion' WHEN 7 THEN 'Low Alarm' WHEN 8 THEN 'High Alarm'
                WHEN 9 THEN 'Low Low Alarm' WHEN 10 THEN 'High High Alarm' WHEN 11 THEN 'Rate Alarm'
                WHEN 12 THEN 'Alarm Deadband' WHEN 13 THEN 'EU Value' WHEN 14 THEN 'Mode'
                WHEN 15 THEN 'Alarm Code' WHEN 16 THEN 'Accumulated Value' WHEN 17 THEN 'Current Rate'
                WHEN 18 THEN 'Today''s Total' WHEN 19 THEN 'Yesterday''s Total' WHEN 21 THEN 'Frequency'
                ELSE 'Parameter ' || n.i END,
       'Pulse Input'
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;
-- Soft points (17), frmsoftpoint/frmsoftpoint407: 0 tag, 2-21 data
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 21)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 17, n.i, r.ROCTypeId,
       CASE n.i WHEN 0 THEN 10 WHEN 1 THEN 2 ELSE 4 END,
       CASE n.i WHEN 0 THEN 'AC' WHEN 1 THEN 'UINT16' ELSE 'FL' END,
       CASE n.i WHEN 0 THEN 'Point Tag' WHEN 1 THEN 'Integer Flag' ELSE 'Data ' || (n.i - 1) END,
       'Soft Points'
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;
-- MVS (40), frmMVS/frmMVS407/frmCalibReport (labels "(n)"): 2, 5, 34, 35, 40, 41, 46, 47 bits,
-- 1 sensor address, 3 poll mode, 13-27 calibration values, 28/29 calibration command, 30 set
-- value, 31-33 live readings while calibrating
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 51)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 40, n.i, r.ROCTypeId,
       CASE WHEN n.i = 0 THEN 10 WHEN n.i IN (1, 2, 3, 5, 28, 29, 34, 35, 40, 41, 46, 47) THEN 1 ELSE 4 END,
       CASE WHEN n.i = 0 THEN 'AC' WHEN n.i IN (1, 3, 28, 29) THEN 'UINT8'
            WHEN n.i IN (2, 5, 34, 35, 40, 41, 46, 47) THEN 'BIN' ELSE 'FL' END,
       CASE n.i WHEN 0 THEN 'Sensor Tag' WHEN 1 THEN 'Sensor Address' WHEN 2 THEN 'Options'
                WHEN 3 THEN 'Poll Mode' WHEN 4 THEN 'Interface Revision' WHEN 5 THEN 'Status'
                WHEN 7 THEN 'Sensor Voltage' WHEN 8 THEN 'Differential Pressure' WHEN 9 THEN 'Static Pressure'
                WHEN 10 THEN 'Temperature' WHEN 28 THEN 'Calibration Command' WHEN 29 THEN 'Calibration Step'
                WHEN 30 THEN 'Calibration Set Value' WHEN 34 THEN 'DP Mode' WHEN 35 THEN 'DP Alarm Code'
                WHEN 36 THEN 'DP Low Alarm' WHEN 37 THEN 'DP High Alarm' WHEN 38 THEN 'DP Deadband'
                WHEN 39 THEN 'DP Fault Value' WHEN 40 THEN 'AP Mode' WHEN 41 THEN 'AP Alarm Code'
                WHEN 42 THEN 'AP Low Alarm' WHEN 43 THEN 'AP High Alarm' WHEN 44 THEN 'AP Deadband'
                WHEN 45 THEN 'AP Fault Value' WHEN 46 THEN 'PT Mode' WHEN 47 THEN 'PT Alarm Code'
                WHEN 48 THEN 'PT Low Alarm' WHEN 49 THEN 'PT High Alarm' WHEN 50 THEN 'PT Deadband'
                WHEN 51 THEN 'PT Fault Value' ELSE 'Parameter ' || n.i END,
       'MVS'
FROM tRocTypes r, n ORDER BY r.ROCTypeId, n.i;
-- Meter run set-up (46), frmMeterSetUp/frmMeterValue103, and its tag, options and 51-53 on
-- frmMeterValues: 2-4, 54, 86 bits, 9, 12, 46, 57, 58 choices, 47-50 and 59 input points
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 90)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 46, n.i, r.ROCTypeId,
       CASE WHEN n.i = 0 THEN 10 WHEN n.i = 1 THEN 30 WHEN n.i IN (2, 3, 4, 9, 12, 46, 54, 57, 58, 86) THEN 1
            WHEN n.i IN (47, 48, 49, 50, 59) THEN 3 ELSE 4 END,
       CASE WHEN n.i IN (0, 1) THEN 'AC' WHEN n.i IN (2, 3, 4, 54, 86) THEN 'BIN'
            WHEN n.i IN (9, 12, 46, 57, 58) THEN 'UINT8' WHEN n.i IN (47, 48, 49, 50, 59) THEN 'TLP' ELSE 'FL' END,
       CASE n.i WHEN 0 THEN 'Point Tag' WHEN 1 THEN 'Point Description' WHEN 2 THEN 'Calculation Method'
                WHEN 3 THEN 'Calculation Options' WHEN 4 THEN 'Options' WHEN 47 THEN 'Input Point'
                WHEN 48 THEN 'Input Point' WHEN 49 THEN 'Input Point' WHEN 50 THEN 'Input Point'
                WHEN 54 THEN 'Alarm Status' WHEN 59 THEN 'Input Point' ELSE 'Parameter ' || n.i END,
       'Meter Run'
FROM tRocTypes r, n WHERE r.ROCDescription <> 'FB407' ORDER BY r.ROCTypeId, n.i;
-- Meter run values (47), frmMeterValues: values 0-71
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 71)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 47, n.i, r.ROCTypeId, 4, 'FL', 'Value ' || n.i, 'Meter Run Values'
FROM tRocTypes r, n WHERE r.ROCDescription <> 'FB407' ORDER BY r.ROCTypeId, n.i;
-- PID (48), frmPID: 1 mode bits, 5, 15, 26, 27 points, 30 control type
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 34)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 48, n.i, r.ROCTypeId,
       CASE WHEN n.i = 0 THEN 10 WHEN n.i IN (1, 30) THEN 1 WHEN n.i IN (5, 15, 26, 27) THEN 3 ELSE 4 END,
       CASE WHEN n.i = 0 THEN 'AC' WHEN n.i = 1 THEN 'BIN' WHEN n.i = 30 THEN 'UINT8'
            WHEN n.i IN (5, 15, 26, 27) THEN 'TLP' ELSE 'FL' END,
       CASE n.i WHEN 0 THEN 'Point Tag' WHEN 1 THEN 'Mode' WHEN 5 THEN 'Primary Input Point'
                WHEN 15 THEN 'Override Input Point' WHEN 26 THEN 'Output Point' WHEN 27 THEN 'DO Close Point'
                WHEN 30 THEN 'Control Type' ELSE 'Parameter ' || n.i END,
       'PID'
FROM tRocTypes r, n WHERE r.ROCDescription <> 'FB407' ORDER BY r.ROCTypeId, n.i;
-- FB407 PID (6), frmPID407: 1 mode bits, 2 instance, 3/16/25/28 shown /20, 4, 5, 7, 9, 10, 12
-- points, 8 and 13 "L"/"G"
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 36)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 6, n.i, r.ROCTypeId,
       CASE WHEN n.i = 0 THEN 10 WHEN n.i IN (1, 2, 8, 13) THEN 1 WHEN n.i IN (3, 16, 25, 28) THEN 2
            WHEN n.i IN (4, 5, 7, 9, 10, 12) THEN 3 ELSE 4 END,
       CASE WHEN n.i IN (0, 8, 13) THEN 'AC' WHEN n.i = 1 THEN 'BIN' WHEN n.i = 2 THEN 'UINT8'
            WHEN n.i IN (3, 16, 25, 28) THEN 'UINT16' WHEN n.i IN (4, 5, 7, 9, 10, 12) THEN 'TLP' ELSE 'FL' END,
       CASE n.i WHEN 0 THEN 'Point Tag' WHEN 1 THEN 'Mode' WHEN 2 THEN 'Instance' WHEN 3 THEN 'Set Point 1'
                WHEN 25 THEN 'Set Point 2' WHEN 16 THEN 'Proportional Band' WHEN 28 THEN 'PV Filter'
                ELSE 'Parameter ' || n.i END,
       'PID (FB407)'
FROM tRocTypes r, n WHERE r.ROCDescription = 'FB407' ORDER BY r.ROCTypeId, n.i;
-- FB407 meter run (7), frmMeter407 para_val and frmMeterVal407: 3, 4, 14 bits, 8 shown /20,
-- 12, 43, 44 choices, 13 the description frmMeterVal407 shows, 45-48 input points
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 53)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 7, n.i, r.ROCTypeId,
       CASE WHEN n.i = 0 THEN 10 WHEN n.i = 13 THEN 20 WHEN n.i IN (3, 4, 12, 14, 43, 44) THEN 1 WHEN n.i = 8 THEN 2
            WHEN n.i IN (45, 46, 47, 48) THEN 3 ELSE 4 END,
       CASE WHEN n.i IN (0, 13) THEN 'AC' WHEN n.i IN (3, 4, 14) THEN 'BIN' WHEN n.i IN (12, 43, 44) THEN 'UINT8'
            WHEN n.i = 8 THEN 'UINT16' WHEN n.i IN (45, 46, 47, 48) THEN 'TLP' ELSE 'FL' END,
       CASE n.i WHEN 0 THEN 'Point Tag' WHEN 3 THEN 'Calculation Options' WHEN 4 THEN 'Options'
                WHEN 13 THEN 'Description' WHEN 14 THEN 'Alarm Status' WHEN 21 THEN 'Low Flow Cutoff'
                WHEN 45 THEN 'Input Point' WHEN 46 THEN 'Input Point' WHEN 47 THEN 'Input Point' WHEN 48 THEN 'Input Point'
                ELSE 'Parameter ' || n.i END,
       'Meter Run Values (FB407)'
FROM tRocTypes r, n WHERE r.ROCDescription = 'FB407' ORDER BY r.ROCTypeId, n.i;
-- FB407 meter values 1 (10), frmMeter407 meter_para and frmMeterVal407: 1 tag, 2 bits, 5 choice
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 19)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 10, n.i, r.ROCTypeId,
       CASE WHEN n.i IN (0, 1) THEN 10 WHEN n.i IN (2, 5) THEN 1 ELSE 4 END,
       CASE WHEN n.i IN (0, 1) THEN 'AC' WHEN n.i = 2 THEN 'BIN' WHEN n.i = 5 THEN 'UINT8' ELSE 'FL' END,
       CASE n.i WHEN 1 THEN 'Point Tag' WHEN 2 THEN 'Calculation Method' ELSE 'Value ' || n.i END,
       'Meter Values 1'
FROM tRocTypes r, n WHERE r.ROCDescription = 'FB407' ORDER BY r.ROCTypeId, n.i;
-- FB407 meter values 2 (42), frmMeterVal407: values 1-27
WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 27)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 42, n.i, r.ROCTypeId, 4, 'FL', 'Value ' || n.i, 'Meter Values 2'
FROM tRocTypes r, n WHERE r.ROCDescription = 'FB407' ORDER BY r.ROCTypeId, n.i;
-- Clock (12) parameter 10, the daylight saving flag frmClock shows (R10_0/R10_1)
INSERT INTO tROCParameters (pointtype, parameter, roctypeid, length, datatype, name, description)
SELECT 12, 10, ROCTypeId, 1, 'UINT8', 'Daylight Saving', 'Clock' FROM tRocTypes;


COMMIT;
