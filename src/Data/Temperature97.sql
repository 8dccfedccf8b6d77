-- Mean ambient temperatures (read as Temperature97.mdb) for EnergySaving's city lists, in degrees C:
-- the saving calculation takes them as T_Ambiente in C for both lists. Trimestre1..4 = Jan-Mar, Apr-Jun,
-- Jul-Sep, Oct-Dec (winter, spring, summer, autumn). Cities in alphabetical order, the order of the list.
CREATE TABLE TemperatureMedie (City TEXT, Trimestre1 DOUBLE, Trimestre2 DOUBLE, Trimestre3 DOUBLE, Trimestre4 DOUBLE);
INSERT INTO TemperatureMedie VALUES ('Athens', 11.0, 21.0, 27.2, 15.3);
INSERT INTO TemperatureMedie VALUES ('Berlin', 2.3, 13.8, 17.8, 5.5);
INSERT INTO TemperatureMedie VALUES ('Cairo', 15.8, 25.0, 27.8, 19.7);
INSERT INTO TemperatureMedie VALUES ('London', 6.0, 12.8, 17.3, 8.5);
INSERT INTO TemperatureMedie VALUES ('Madrid', 8.5, 17.7, 24.2, 10.7);
INSERT INTO TemperatureMedie VALUES ('Milano', 5.3, 17.3, 22.0, 8.3);
INSERT INTO TemperatureMedie VALUES ('Mumbai', 25.7, 29.2, 27.5, 27.2);
INSERT INTO TemperatureMedie VALUES ('Napoli', 10.0, 18.0, 23.8, 13.5);
INSERT INTO TemperatureMedie VALUES ('Paris', 6.7, 15.0, 19.2, 8.7);
INSERT INTO TemperatureMedie VALUES ('Roma', 9.3, 18.2, 24.0, 13.0);
INSERT INTO TemperatureMedie VALUES ('Stockholm', -0.5, 11.2, 16.3, 4.0);
INSERT INTO TemperatureMedie VALUES ('Tokyo', 7.0, 18.5, 25.5, 12.8);
CREATE TABLE TemperatureMedie_US (City TEXT, trimestre1 DOUBLE, trimestre2 DOUBLE, trimestre3 DOUBLE, trimestre4 DOUBLE);
INSERT INTO TemperatureMedie_US VALUES ('Atlanta', 9.2, 21.3, 25.5, 12.5);
INSERT INTO TemperatureMedie_US VALUES ('Boston', 0.5, 14.5, 21.3, 7.2);
INSERT INTO TemperatureMedie_US VALUES ('Chicago', -1.3, 15.3, 22.0, 5.2);
INSERT INTO TemperatureMedie_US VALUES ('Dallas', 11.7, 24.0, 29.2, 14.7);
INSERT INTO TemperatureMedie_US VALUES ('Denver', 1.5, 14.0, 20.8, 4.7);
INSERT INTO TemperatureMedie_US VALUES ('Houston', 14.5, 24.7, 28.7, 17.0);
INSERT INTO TemperatureMedie_US VALUES ('Los Angeles', 14.7, 18.0, 21.7, 16.7);
INSERT INTO TemperatureMedie_US VALUES ('Miami', 21.2, 26.3, 28.8, 24.2);
INSERT INTO TemperatureMedie_US VALUES ('Minneapolis', -5.5, 14.5, 20.5, 1.7);
INSERT INTO TemperatureMedie_US VALUES ('New York', 2.8, 17.3, 23.8, 9.2);
INSERT INTO TemperatureMedie_US VALUES ('Phoenix', 16.0, 28.0, 33.7, 18.7);
INSERT INTO TemperatureMedie_US VALUES ('Seattle', 6.5, 13.5, 18.5, 8.0);
