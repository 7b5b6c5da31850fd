-- Template database of the program (InstrSetup.dll). The build makes it into a SQLite file beside the exe;
-- on first start the program copies it to InstrProgram.cfg. IDProgramma 2 is the reserved record that the
-- instrument's read-edit-write uses: it has a row in every page table.

CREATE TABLE CompatibilityControl (ID INTEGER PRIMARY KEY AUTOINCREMENT, m_VersionMyDB INT, m_ValidVersionSW INT, m_Reserved1 VARCHAR(50), m_Reserved2 INT, m_Reserved3 BIT, m_Reserved4 SMALLINT);
CREATE TABLE CounterProgrammi (IDProgramma INTEGER PRIMARY KEY AUTOINCREMENT, Valore INT);
CREATE TABLE CAlarm1 (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_Channel SMALLINT, m_MinAlarmScale INT, m_MaxAlarmScale INT, m_AlarmSetPoint INT, m_Isteresi INT, m_RitAttivazione SMALLINT, m_RitDisattivazione SMALLINT, m_AlarmType SMALLINT, m_RelayStatus SMALLINT, m_AlarmColor SMALLINT);
CREATE TABLE CAlarm2 (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_Channel SMALLINT, m_MinAlarmScale INT, m_MaxAlarmScale INT, m_AlarmSetPoint INT, m_Isteresi INT, m_RitAttivazione SMALLINT, m_RitDisattivazione SMALLINT, m_AlarmType SMALLINT, m_RelayStatus SMALLINT, m_AlarmColor SMALLINT);
CREATE TABLE CAlarm3 (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_Channel SMALLINT, m_MinAlarmScale INT, m_MaxAlarmScale INT, m_AlarmSetPoint INT, m_Isteresi INT, m_RitAttivazione SMALLINT, m_RitDisattivazione SMALLINT, m_AlarmType SMALLINT, m_RelayStatus SMALLINT, m_AlarmColor SMALLINT);
CREATE TABLE CAlarm4 (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_Channel SMALLINT, m_MinAlarmScale INT, m_MaxAlarmScale INT, m_AlarmSetPoint INT, m_Isteresi INT, m_RitAttivazione SMALLINT, m_RitDisattivazione SMALLINT, m_AlarmType SMALLINT, m_RelayStatus SMALLINT, m_AlarmColor SMALLINT);
CREATE TABLE CAnalogOut (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_Channel SMALLINT, m_MaxOut SMALLINT, m_MinOut SMALLINT, m_TypeSignalOut SMALLINT);
CREATE TABLE CCounterAB (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_ElectricDigitalPoint INT, m_MinElectricScale INT, m_MaxElectricScale INT, m_MeasureDigitalPointCounterA INT, m_CounterADigitalPoint INT, m_CounterAPulseWeight INT, m_MeasureDigitalPointCounterB INT, m_CounterBDigitalPoint INT, m_CounterBPulseWeight INT);
CREATE TABLE CDisplay (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_DisplayDigit SMALLINT, m_DisplayColor SMALLINT, m_Password SMALLINT);
CREATE TABLE CFiltroDigitale (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_Campo SMALLINT, m_Coeff SMALLINT);
CREATE TABLE CInOutScale (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_ElectricDigitalPoint INT, m_MinElectricScale INT, m_MaxElectricScale INT, m_MeasureDigitalPoint INT, m_MinMeasureScale INT, m_MaxMeasureScale INT, m_Linearizzazione SMALLINT);
CREATE TABLE CInOutScaleB (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_ElectricDigitalPoint INT, m_MinElectricScale INT, m_MaxElectricScale INT, m_MeasureDigitalPoint INT, m_MinMeasureScale INT, m_MaxMeasureScale INT, m_Linearizzazione SMALLINT);
CREATE TABLE CLinearize (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_NumSpezzate SMALLINT, m_CoordinateIn00 INT, m_CoordinateIn01 INT, m_CoordinateIn02 INT, m_CoordinateIn03 INT, m_CoordinateIn04 INT, m_CoordinateIn05 INT, m_CoordinateIn06 INT, m_CoordinateIn07 INT, m_CoordinateIn08 INT, m_CoordinateIn09 INT, m_CoordinateIn10 INT, m_CoordinateIn11 INT, m_CoordinateIn12 INT, m_CoordinateIn13 INT, m_CoordinateIn14 INT, m_CoordinateIn15 INT, m_CoordinateOut00 INT, m_CoordinateOut01 INT, m_CoordinateOut02 INT, m_CoordinateOut03 INT, m_CoordinateOut04 INT, m_CoordinateOut05 INT, m_CoordinateOut06 INT, m_CoordinateOut07 INT, m_CoordinateOut08 INT, m_CoordinateOut09 INT, m_CoordinateOut10 INT, m_CoordinateOut11 INT, m_CoordinateOut12 INT, m_CoordinateOut13 INT, m_CoordinateOut14 INT, m_CoordinateOut15 INT);
CREATE TABLE CLinearizeB (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_NumSpezzate SMALLINT, m_CoordinateIn00 INT, m_CoordinateIn01 INT, m_CoordinateIn02 INT, m_CoordinateIn03 INT, m_CoordinateIn04 INT, m_CoordinateIn05 INT, m_CoordinateIn06 INT, m_CoordinateIn07 INT, m_CoordinateIn08 INT, m_CoordinateIn09 INT, m_CoordinateIn10 INT, m_CoordinateIn11 INT, m_CoordinateIn12 INT, m_CoordinateIn13 INT, m_CoordinateIn14 INT, m_CoordinateIn15 INT, m_CoordinateOut00 INT, m_CoordinateOut01 INT, m_CoordinateOut02 INT, m_CoordinateOut03 INT, m_CoordinateOut04 INT, m_CoordinateOut05 INT, m_CoordinateOut06 INT, m_CoordinateOut07 INT, m_CoordinateOut08 INT, m_CoordinateOut09 INT, m_CoordinateOut10 INT, m_CoordinateOut11 INT, m_CoordinateOut12 INT, m_CoordinateOut13 INT, m_CoordinateOut14 INT, m_CoordinateOut15 INT);
CREATE TABLE CModInstr (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_NomeProgramma VARCHAR(50), m_SlotA SMALLINT, m_SlotB SMALLINT, m_SlotC SMALLINT, m_SlotD SMALLINT, m_ModelloStrumento SMALLINT);
CREATE TABLE CRangeLSXHSX (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_Range SMALLINT, m_MeasureType SMALLINT, m_IntegrationTime SMALLINT, m_IntTime SMALLINT, m_DigitalInFunction SMALLINT);
CREATE TABLE CRangeLSY (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_RangeMasterLSY SMALLINT, m_Input1C SMALLINT, m_Input2C SMALLINT, m_Input3C SMALLINT, m_Input1D SMALLINT, m_Input2D SMALLINT, m_Input3D SMALLINT);
CREATE TABLE CRangeTF12 (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_TFxFunction SMALLINT, m_ImpGiroA SMALLINT, m_UnitaIngA SMALLINT, m_ImpGiroB SMALLINT, m_UnitaIngB SMALLINT, m_DigitalInFunction SMALLINT);
CREATE TABLE CRangeTRX (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_ProbeSelect SMALLINT, m_CJC SMALLINT, m_TempCJC SMALLINT, m_Range SMALLINT, m_DigitalInFunction SMALLINT);
CREATE TABLE CSerialComm (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDProgramma INT, m_NetworkAdd SMALLINT, m_BaudRate SMALLINT);

-- The saved programs: one row per program, without the reserved record.
CREATE VIEW Programmi AS SELECT IFNULL(m_NomeProgramma, '') AS m_NomeProgramma, IDProgramma FROM CModInstr WHERE IDProgramma <> 2 ORDER BY IDProgramma;

-- Deleting a program's counter row deletes its rows in every page table.
CREATE TRIGGER DeleteProgramma AFTER DELETE ON CounterProgrammi BEGIN
  DELETE FROM CAlarm1 WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CAlarm2 WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CAlarm3 WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CAlarm4 WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CAnalogOut WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CCounterAB WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CDisplay WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CFiltroDigitale WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CInOutScale WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CInOutScaleB WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CLinearize WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CLinearizeB WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CModInstr WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CRangeLSXHSX WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CRangeLSY WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CRangeTF12 WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CRangeTRX WHERE IDProgramma = OLD.IDProgramma;
  DELETE FROM CSerialComm WHERE IDProgramma = OLD.IDProgramma;
END;

INSERT INTO CompatibilityControl (m_VersionMyDB, m_ValidVersionSW, m_Reserved1, m_Reserved2, m_Reserved3, m_Reserved4) VALUES (10000, 1000, '', 0, 0, 0);
INSERT INTO CounterProgrammi (IDProgramma, Valore) VALUES (2, 50);
INSERT INTO CAlarm1 (IDProgramma, m_Channel, m_MinAlarmScale, m_MaxAlarmScale, m_AlarmSetPoint, m_Isteresi, m_RitAttivazione, m_RitDisattivazione, m_AlarmType, m_RelayStatus, m_AlarmColor) VALUES (2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO CAlarm2 (IDProgramma, m_Channel, m_MinAlarmScale, m_MaxAlarmScale, m_AlarmSetPoint, m_Isteresi, m_RitAttivazione, m_RitDisattivazione, m_AlarmType, m_RelayStatus, m_AlarmColor) VALUES (2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO CAlarm3 (IDProgramma, m_Channel, m_MinAlarmScale, m_MaxAlarmScale, m_AlarmSetPoint, m_Isteresi, m_RitAttivazione, m_RitDisattivazione, m_AlarmType, m_RelayStatus, m_AlarmColor) VALUES (2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO CAlarm4 (IDProgramma, m_Channel, m_MinAlarmScale, m_MaxAlarmScale, m_AlarmSetPoint, m_Isteresi, m_RitAttivazione, m_RitDisattivazione, m_AlarmType, m_RelayStatus, m_AlarmColor) VALUES (2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO CAnalogOut (IDProgramma, m_Channel, m_MaxOut, m_MinOut, m_TypeSignalOut) VALUES (2, 0, 0, 0, 0);
INSERT INTO CCounterAB (IDProgramma, m_ElectricDigitalPoint, m_MinElectricScale, m_MaxElectricScale, m_MeasureDigitalPointCounterA, m_CounterADigitalPoint, m_CounterAPulseWeight, m_MeasureDigitalPointCounterB, m_CounterBDigitalPoint, m_CounterBPulseWeight) VALUES (2, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO CDisplay (IDProgramma, m_DisplayDigit, m_DisplayColor, m_Password) VALUES (2, 0, 0, 0);
INSERT INTO CFiltroDigitale (IDProgramma, m_Campo, m_Coeff) VALUES (2, 0, 0);
INSERT INTO CInOutScale (IDProgramma, m_ElectricDigitalPoint, m_MinElectricScale, m_MaxElectricScale, m_MeasureDigitalPoint, m_MinMeasureScale, m_MaxMeasureScale, m_Linearizzazione) VALUES (2, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO CInOutScaleB (IDProgramma, m_ElectricDigitalPoint, m_MinElectricScale, m_MaxElectricScale, m_MeasureDigitalPoint, m_MinMeasureScale, m_MaxMeasureScale, m_Linearizzazione) VALUES (2, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO CLinearize (IDProgramma, m_NumSpezzate, m_CoordinateIn00, m_CoordinateIn01, m_CoordinateIn02, m_CoordinateIn03, m_CoordinateIn04, m_CoordinateIn05, m_CoordinateIn06, m_CoordinateIn07, m_CoordinateIn08, m_CoordinateIn09, m_CoordinateIn10, m_CoordinateIn11, m_CoordinateIn12, m_CoordinateIn13, m_CoordinateIn14, m_CoordinateIn15, m_CoordinateOut00, m_CoordinateOut01, m_CoordinateOut02, m_CoordinateOut03, m_CoordinateOut04, m_CoordinateOut05, m_CoordinateOut06, m_CoordinateOut07, m_CoordinateOut08, m_CoordinateOut09, m_CoordinateOut10, m_CoordinateOut11, m_CoordinateOut12, m_CoordinateOut13, m_CoordinateOut14, m_CoordinateOut15) VALUES (2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO CLinearizeB (IDProgramma, m_NumSpezzate, m_CoordinateIn00, m_CoordinateIn01, m_CoordinateIn02, m_CoordinateIn03, m_CoordinateIn04, m_CoordinateIn05, m_CoordinateIn06, m_CoordinateIn07, m_CoordinateIn08, m_CoordinateIn09, m_CoordinateIn10, m_CoordinateIn11, m_CoordinateIn12, m_CoordinateIn13, m_CoordinateIn14, m_CoordinateIn15, m_CoordinateOut00, m_CoordinateOut01, m_CoordinateOut02, m_CoordinateOut03, m_CoordinateOut04, m_CoordinateOut05, m_CoordinateOut06, m_CoordinateOut07, m_CoordinateOut08, m_CoordinateOut09, m_CoordinateOut10, m_CoordinateOut11, m_CoordinateOut12, m_CoordinateOut13, m_CoordinateOut14, m_CoordinateOut15) VALUES (2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO CModInstr (IDProgramma, m_NomeProgramma, m_SlotA, m_SlotB, m_SlotC, m_SlotD, m_ModelloStrumento) VALUES (2, '', 0, 0, 0, 0, 0);
INSERT INTO CRangeLSXHSX (IDProgramma, m_Range, m_MeasureType, m_IntegrationTime, m_IntTime, m_DigitalInFunction) VALUES (2, 0, 0, 0, 0, 0);
INSERT INTO CRangeLSY (IDProgramma, m_RangeMasterLSY, m_Input1C, m_Input2C, m_Input3C, m_Input1D, m_Input2D, m_Input3D) VALUES (2, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO CRangeTF12 (IDProgramma, m_TFxFunction, m_ImpGiroA, m_UnitaIngA, m_ImpGiroB, m_UnitaIngB, m_DigitalInFunction) VALUES (2, 0, 0, 0, 0, 0, 0);
INSERT INTO CRangeTRX (IDProgramma, m_ProbeSelect, m_CJC, m_TempCJC, m_Range, m_DigitalInFunction) VALUES (2, 0, 0, 0, 0, 0);
INSERT INTO CSerialComm (IDProgramma, m_NetworkAdd, m_BaudRate) VALUES (2, 0, 0);
