-- Reference tables database (NF98A_Dte.accdb): ranks/rates, periodic dates, traits, grades and drop-down lists.
CREATE TABLE RankRating (ID INTEGER PRIMARY KEY AUTOINCREMENT, OffEnlCd TEXT COLLATE NOCASE, RankRate TEXT COLLATE NOCASE, Grade TEXT COLLATE NOCASE);
INSERT INTO RankRating (OffEnlCd, RankRate, Grade) VALUES ('O','ENS','O1'),('O','LTJG','O2'),('O','LT','O3'),('O','LCDR','O4'),
 ('O','CDR','O5'),('O','CAPT','O6'),('O','RDML','O7'),('O','RADM','O8'),('O','VADM','O9'),('O','ADM','O10'),
 ('O','WO1','W1'),('O','CWO2','W2'),('O','CWO3','W3'),('O','CWO4','W4'),('O','CWO5','W5'),
 ('E','SR','E1'),('E','SA','E2'),('E','SN','E3'),('E','FR','E1'),('E','FA','E2'),('E','FN','E3'),
 ('E','AR','E1'),('E','AA','E2'),('E','AN','E3'),('E','CMDCS','E8'),('E','CMDCM','E9');
INSERT INTO RankRating (OffEnlCd, RankRate, Grade) SELECT 'E', r.column1 || g.column1, g.column2
 FROM (VALUES ('ABE'),('ABF'),('ABH'),('AC'),('AD'),('AE'),('AG'),('AM'),('AME'),('AO'),('AS'),
  ('AT'),('AWF'),('AWO'),('AWR'),('AWS'),('AWV'),('AZ'),('BM'),('BU'),('CE'),('CM'),('CS'),('CSS'),
  ('CTI'),('CTM'),('CTN'),('CTR'),('CWT'),('DC'),('EA'),('EM'),('EMN'),('EN'),('EO'),('EOD'),('ET'),
  ('ETN'),('ETR'),('ETV'),('EW'),('FC'),('FCA'),('FT'),('GM'),('GSE'),('GSM'),('HM'),('HT'),('IC'),
  ('IS'),('IT'),('ITS'),('LN'),('LS'),('LSS'),('MA'),('MC'),('MM'),('MMA'),('MMN'),('MMW'),('MN'),
  ('MR'),('MT'),('MU'),('NC'),('ND'),('OS'),('PR'),('PS'),('QM'),('RP'),('RS'),('SB'),('SO'),
  ('STG'),('STS'),('SW'),('UT'),('YN'),('YNS')) r,
 (VALUES ('3','E4'),('2','E5'),('1','E6'),('C','E7'),('CS','E8'),('CM','E9')) g;
CREATE TABLE OtherRanks (OthRnkID INTEGER PRIMARY KEY AUTOINCREMENT, OffEnlCd TEXT COLLATE NOCASE, OthRank TEXT COLLATE NOCASE, Grade TEXT COLLATE NOCASE);
INSERT INTO OtherRanks (OffEnlCd, OthRank, Grade) VALUES ('O','2LT','O1'),('O','1LT','O2'),('O','CPT','O3'),('O','MAJ','O4'),
 ('O','LTC','O5'),('O','COL','O6'),('O','BGEN','O7'),('O','MGEN','O8'),('O','LGEN','O9'),('O','GEN','O10'),
 ('O','WO1','W1'),('O','CWO2','W2'),('O','CWO3','W3'),('O','CWO4','W4'),('O','CWO5','W5'),
 ('C','GS12',NULL),('C','GS13',NULL),('C','GS14',NULL),('C','GS15',NULL),('C','SES',NULL),
 ('A','CMDCS','E8'),('A','CMDCM','E9'),('B','CIV',NULL);
CREATE TABLE PerDates (PerDateID INTEGER PRIMARY KEY AUTOINCREMENT, PerCLASS TEXT COLLATE NOCASE, PerGRADE TEXT COLLATE NOCASE, PerDATE TEXT COLLATE NOCASE);
INSERT INTO PerDates (PerCLASS, PerGRADE, PerDATE) SELECT c.column1, g.column1, g.column2
 FROM (VALUES ('A'),('I'),('T')) c,
 (VALUES ('E1','NOV15'),('E2','NOV15'),('E3','NOV15'),('E4','JUN15'),('E5','MAR15'),('E6','NOV15'),('E7','SEP15'),
 ('E8','SEP15'),('E9','APR15'),('O1','FEB28'),('O2','FEB28'),('O3','JAN31'),('O4','OCT31'),('O5','APR30'),('O6','JUL31'),
 ('O7','MAR31'),('O8','MAR31'),('W2','SEP30'),('W3','MAR31'),('W4','MAY31'),('W5','JUN30')) g;
CREATE TABLE PerformanceTraits (TraitID INTEGER PRIMARY KEY AUTOINCREMENT, ReportType TEXT COLLATE NOCASE, TraitBlockNum INT,
 TraitName TEXT COLLATE NOCASE, TraitBlockTitle TEXT COLLATE NOCASE, TraitBlockDn TEXT COLLATE NOCASE);
INSERT INTO PerformanceTraits (ReportType, TraitBlockNum, TraitName, TraitBlockTitle, TraitBlockDn) VALUES
 ('Chief',33,'Lead','Leadership','Guides, develops and holds'||char(13,10)||'Sailors accountable.'||char(13,10)||'Sets the example.'),
 ('Chief',34,'TAC','Technical Expertise','Knows the work and the systems.'||char(13,10)||'Applies skill to solve problems.'),
 ('Chief',35,'PROF','Professionalism','Keeps Navy standards of conduct,'||char(13,10)||'appearance and loyalty.'),
 ('Chief',36,'MIS','Mission Accomplishment','Plans the work and uses people'||char(13,10)||'and resources to get results.'),
 ('Chief',37,'EO','Character','Acts with integrity. Treats'||char(13,10)||'everyone with dignity and respect.'),
 ('Chief',38,'TEAM','Teamwork','Builds cohesive teams and'||char(13,10)||'communicates clearly.'),
 ('Chief',39,'MIL','Heritage','Honors and passes on Navy'||char(13,10)||'customs, traditions and heritage.'),
 ('Eval',33,'PROF','Professional Knowledge','Knowledge of the rating, the job and the equipment.'),
 ('Eval',34,'QUAL','Quality of Work','Thoroughness, accuracy and care in the work.'),
 ('Eval',35,'EO','Command Climate/Equal Opportunity','Fair and respectful treatment of all.'),
 ('Eval',36,'MIL','Military Bearing/Character','Appearance, conduct and integrity.'),
 ('Eval',37,'PA','Personal Job Accomplishment/Initiative','Amount of work done, initiative and follow-through.'),
 ('Eval',38,'TEAM','Teamwork','Works with and supports others toward shared goals.'),
 ('Eval',39,'LEAD','Leadership','Guides, trains and looks after others.'),
 ('FitRep',33,'PROF','Professional Expertise','Knowledge, skill and judgment in the job.'),
 ('FitRep',34,'EO','Command Climate/Equal Opportunity','Fair and respectful treatment of all.'),
 ('FitRep',35,'MIL','Military Bearing/Character','Appearance, conduct and integrity.'),
 ('FitRep',36,'TEAM','Teamwork','Builds teams and supports shared goals.'),
 ('FitRep',37,'MIS','Mission Accomplishment and Initiative','Results achieved and initiative shown.'),
 ('FitRep',38,'LEAD','Leadership','Sets goals, develops people and makes sound decisions.'),
 ('FitRep',39,'TAC','Tactical Performance','Warfare skills and tactical proficiency.');
CREATE TABLE TraitPerformance (TraitPerformanceID INTEGER PRIMARY KEY AUTOINCREMENT, PerformVal INT, PerFormGd TEXT COLLATE NOCASE);
INSERT INTO TraitPerformance (PerformVal, PerFormGd) VALUES (0,'NOB'),(1,'1.0'),(2,'2.0'),(3,'3.0'),(4,'4.0'),(5,'5.0');
CREATE TABLE TraitDescriptions (PerformID INTEGER PRIMARY KEY AUTOINCREMENT, TraitID INT, PerformVal INT, Description TEXT COLLATE NOCASE);
INSERT INTO TraitDescriptions (TraitID, PerformVal, Description) SELECT t.TraitID, g.column1, COALESCE(s.column3, g.column2)
 FROM PerformanceTraits t
 CROSS JOIN (VALUES (1,'Below standards.'),(2,'Progressing toward standards.'),(3,'Meets standards.'),(4,'Above standards.'),
 (5,'Greatly exceeds standards.'),(0,'Not observed.')) g
 LEFT JOIN (VALUES
 ('Lead',1,'Does not guide or develop Sailors. Sets a poor example.'),
 ('Lead',3,'Guides and develops Sailors. Sets a good example.'),
 ('Lead',5,'Inspires and develops Sailors. The example others follow.'),
 ('TAC',1,'Lacks the knowledge and skill the job needs.'),
 ('TAC',3,'Knows the job and applies it well.'),
 ('TAC',5,'Recognized expert. Solves the hardest technical problems.'),
 ('PROF',1,'Falls short of standards of conduct and appearance.'),
 ('PROF',3,'Meets standards of conduct and appearance.'),
 ('PROF',5,'Sets the standard for conduct and appearance.'),
 ('MIS',1,'Misses goals. Poor use of people and resources.'),
 ('MIS',3,'Reaches goals. Sound use of people and resources.'),
 ('MIS',5,'Exceeds goals. Makes the most of people and resources.'),
 ('EO',1,'Shows bias or tolerates unfair treatment.'),
 ('EO',3,'Treats all with fairness and respect.'),
 ('EO',5,'Builds a climate of fairness and respect for all.'),
 ('TEAM',1,'Works poorly with others. Communicates unclearly.'),
 ('TEAM',3,'Works well with others. Communicates clearly.'),
 ('TEAM',5,'Builds strong teams. Communicates with great skill.'),
 ('MIL',1,'Shows little regard for customs and traditions.'),
 ('MIL',3,'Upholds customs, traditions and heritage.'),
 ('MIL',5,'Champions customs, traditions and heritage.')) s
 ON t.ReportType = 'Chief' AND s.column1 = t.TraitName AND s.column2 = g.column1
 ORDER BY t.TraitID, g.column1 = 0, g.column1;
CREATE VIEW PerformTrait_vw AS SELECT t.TraitName, g.PerFormGd AS PerformGd, d.Description, printf('%.1f', d.PerformVal) AS PerformVal,
 t.ReportType, t.TraitBlockNum, d.PerformID
 FROM TraitDescriptions d JOIN PerformanceTraits t ON t.TraitID = d.TraitID JOIN TraitPerformance g ON g.PerformVal = d.PerformVal;
CREATE TABLE PromotionRecom (PromotionRecomID INTEGER PRIMARY KEY AUTOINCREMENT, PromotionVal INT, PromotionDn TEXT COLLATE NOCASE);
INSERT INTO PromotionRecom (PromotionVal, PromotionDn) VALUES (0,'NOB'),(1,'Significant Problems'),(2,'Progressing'),
 (3,'Promotable'),(4,'Must Promote'),(5,'Early Promote');
CREATE TABLE PromotionStatus (PromotionID INTEGER PRIMARY KEY AUTOINCREMENT, PromotionStatusDn TEXT COLLATE NOCASE);
INSERT INTO PromotionStatus (PromotionStatusDn) VALUES ('REGULAR'),('FROCKED'),('SELECTED'),('SPOT');
CREATE TABLE PhysicalReadiness (PhysicalReadinessID INTEGER PRIMARY KEY AUTOINCREMENT, PhysicalReadinessDn TEXT COLLATE NOCASE);
INSERT INTO PhysicalReadiness (PhysicalReadinessDn) VALUES ('P'),('B'),('F'),('M'),('W'),('N');
CREATE TABLE BilletSubCat (BSCID INTEGER PRIMARY KEY AUTOINCREMENT, BilletSubCatDn TEXT COLLATE NOCASE);
INSERT INTO BilletSubCat (BilletSubCatDn) VALUES ('NA'),('BASIC'),('APPROVED'),('INDIV AUG'),('CO AFLOAT'),('CO ASHORE'),('OIC'),
 ('SEA COMP'),('CRF'),('CANVASSER'),('RESIDENT'),('INTERN'),('INSTRUCTOR'),('STUDENT'),('RESAC1'),('RESAC6');
INSERT INTO BilletSubCat (BilletSubCatDn) WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 20)
 SELECT printf('SPECIAL%02d', i) FROM n;
INSERT INTO BilletSubCat (BilletSubCatDn) VALUES ('SCREENED');
CREATE TABLE StateTbl (StateID INTEGER PRIMARY KEY AUTOINCREMENT, StateCd TEXT COLLATE NOCASE);
INSERT INTO StateTbl (StateCd) VALUES ('AA'),('AE'),('AK'),('AL'),('AP'),('AR'),('AS'),('AZ'),('CA'),('CO'),('CT'),('DC'),('DE'),
 ('FL'),('GA'),('GU'),('HI'),('IA'),('ID'),('IL'),('IN'),('KS'),('KY'),('LA'),('MA'),('MD'),('ME'),('MI'),('MN'),('MO'),('MP'),
 ('MS'),('MT'),('NC'),('ND'),('NE'),('NH'),('NJ'),('NM'),('NV'),('NY'),('OH'),('OK'),('OR'),('PA'),('PR'),('RI'),('SC'),('SD'),
 ('TN'),('TX'),('UT'),('VA'),('VI'),('VT'),('WA'),('WI'),('WV'),('WY');
CREATE TABLE WarfareDevices (WfID INTEGER PRIMARY KEY AUTOINCREMENT, WfDesig TEXT COLLATE NOCASE);
INSERT INTO WarfareDevices (WfDesig) VALUES ('AW'),('DV'),('EXW'),('FMF'),('IW'),('NAC'),('SCW'),('SO'),('SS'),('SW');
