-- Data of KVCalc: the program makes calculate_kv.mdb from this script where that file is missing.
-- Units as the program reads them: plotnost (normal density) in g/cm3; din_vyazkost in cP for a
-- liquid and in µPa·s at T0 (K) for a gas (Sutherland's formula, constant post_sazerlenda);
-- P_nas_para and P_krit in at (kgf/cm2).
CREATE TABLE koef_pril9 (vid_reg_organa TEXT, Kv_dusl REAL, Fl REAL, Xt REAL, Fd REAL, Fs1 REAL, Kc REAL);
INSERT INTO koef_pril9 VALUES
 ('Клапан односедельный', 0.016, 0.9, 0.72, 1.0, 1.0, 0.65),
 ('Клапан двухседельный', 0.025, 0.85, 0.7, 0.7, 0.84, 0.7),
 ('Клапан клеточный', 0.02, 0.9, 0.75, 1.0, 1.0, 0.7),
 ('Клапан диафрагмовый', 0.016, 0.7, 0.6, 1.0, 1.0, 0.5),
 ('Заслонка поворотная', 0.04, 0.7, 0.38, 0.7, 0.8, 0.3),
 ('Кран шаровой', 0.08, 0.6, 0.3, 0.98, 0.9, 0.25);

CREATE TABLE sredi (naimen TEXT, sostoyanie TEXT, plotnost REAL, din_vyazkost REAL, P_nas_para REAL, P_krit REAL, koef_szim REAL, adiabata REAL, post_sazerlenda REAL, T0 REAL);
INSERT INTO sredi VALUES
 ('Воздух', 'Газ', 0.001293, 18.27, 0, 38.4, 1, 1.4, 120, 291.15),
 ('Азот (N2)', 'Газ', 0.00125, 17.81, 0, 34.6, 1, 1.4, 111, 300.55),
 ('Кислород (O2)', 'Газ', 0.001429, 20.18, 0, 51.4, 1, 1.4, 127, 292.25),
 ('Углекислый газ (CO2)', 'Газ', 0.001977, 14.8, 0, 75.3, 0.99, 1.3, 240, 293.15),
 ('Водород (H2)', 'Газ', 0.0000899, 8.76, 0, 13.2, 1, 1.41, 72, 293.85),
 ('Природный газ (CH4)', 'Газ', 0.00068, 10.87, 0, 46.9, 1, 1.31, 164, 273.15),
 ('Вода (H2O)', 'Жидкость', 1, 1.002, 0.0238, 225, 1, 1, 0, 293.15),
 ('Мазут М-40', 'Жидкость', 0.921, 52, 0.01, 15, 1, 1, 0, 353.15),
 ('Насыщенный водяной пар', 'Пар', 0.000804, 12.3, 0, 225, 1, 1.3, 0, 373.15),
 ('Перегретый водяной пар', 'Пар', 0.000804, 12.3, 0, 225, 1, 1.3, 0, 373.15);

CREATE TABLE du_standart (du INTEGER);
INSERT INTO du_standart VALUES (15), (20), (25), (32), (40), (50), (65), (80), (100), (125), (150), (200), (250), (300), (350), (400);

CREATE TABLE kvu_standart (kvu REAL);
INSERT INTO kvu_standart VALUES (0.1), (0.16), (0.25), (0.4), (0.63), (1), (1.6), (2.5), (4), (6.3), (10), (16), (25), (40), (63),
 (100), (160), (250), (400), (630), (1000), (1600), (2500), (4000);

CREATE TABLE users_db (user_login TEXT, user_pass TEXT, kolvo_obrasheniy INTEGER);
