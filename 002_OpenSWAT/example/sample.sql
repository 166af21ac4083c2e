-- A small project database for the HRU dialog: sqlite3 project.db < sample.sql
-- slope: one row per overlay class of subbasin, land use, soil and slope class, with its area and mean slope.
CREATE TABLE slope (SUBBASIN INTEGER, LU_CODE TEXT, SOIL_CODE TEXT, SLOPE_CODE TEXT, AREA REAL, MEAN_SLOPE REAL);
INSERT INTO slope VALUES (1, 'AGRL', 'S1', '0-5', 60, 2.5);
INSERT INTO slope VALUES (1, 'AGRL', 'S1', '5-10', 20, 7.0);
INSERT INTO slope VALUES (1, 'AGRL', 'S2', '0-5', 10, 3.0);
INSERT INTO slope VALUES (1, 'FRST', 'S1', '5-10', 5, 8.0);
INSERT INTO slope VALUES (2, 'FRST', 'S3', '0-5', 100, 1.5);
INSERT INTO slope VALUES (2, 'URBN', 'S3', '0-5', 50, 1.0);
