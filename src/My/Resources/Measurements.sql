-- Schema of a measurement file: Measurements.mdb, the template that DatabaseWriter copies for
-- each new file, is an empty SQLite database made from this file:
--   sqlite3 Measurements.mdb < Measurements.sql
CREATE TABLE Measurements (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    MeasureTime DATETIME,
    Pressure DOUBLE,
    Humidity DOUBLE,
    AirTemperature DOUBLE,
    WaterTemperature DOUBLE,
    PressureStatus INTEGER,
    HumidityStatus INTEGER,
    AirTempStaus INTEGER,
    WaterTempStatus INTEGER
);
