-- NORVIVELMain.mdb: reference data (climate regions, provinces, building types, materials).
-- Numbers the code reads through virgulToNokta are DOUBLE; material values are comma-decimal text.

-- TS 825 degree-day regions (BOLGE_KODU 1..4) by province. The code reads the row by position:
-- columns 2..13 must be the outdoor relative humidity (%) of January..December.
CREATE TABLE BOLGELER (
    BOLGE_KODU INTEGER NOT NULL,
    BOLGE_ADI TEXT NOT NULL COLLATE NOCASE PRIMARY KEY,
    NEM_OCAK DOUBLE, NEM_SUBAT DOUBLE, NEM_MART DOUBLE, NEM_NISAN DOUBLE, NEM_MAYIS DOUBLE, NEM_HAZIRAN DOUBLE,
    NEM_TEMMUZ DOUBLE, NEM_AGUSTOS DOUBLE, NEM_EYLUL DOUBLE, NEM_EKIM DOUBLE, NEM_KASIM DOUBLE, NEM_ARALIK DOUBLE
);
INSERT INTO BOLGELER VALUES
(1, 'Antalya',   64, 65, 67, 68, 67, 61, 58, 60, 58, 60, 63, 66),
(1, 'İzmir',     69, 67, 64, 61, 57, 50, 47, 50, 55, 62, 68, 71),
(1, 'Adana',     66, 64, 65, 68, 68, 68, 70, 70, 64, 60, 62, 67),
(2, 'İstanbul',  79, 77, 76, 75, 75, 72, 72, 73, 73, 76, 77, 79),
(2, 'Bursa',     76, 74, 71, 69, 67, 63, 60, 62, 66, 72, 75, 77),
(2, 'Samsun',    69, 70, 74, 78, 81, 78, 75, 74, 74, 74, 71, 68),
(3, 'Ankara',    78, 74, 65, 59, 57, 52, 45, 44, 48, 58, 70, 78),
(3, 'Konya',     78, 73, 64, 59, 57, 49, 41, 41, 47, 59, 70, 78),
(3, 'Eskişehir', 80, 77, 71, 66, 64, 60, 57, 58, 62, 70, 76, 80),
(4, 'Erzurum',   77, 77, 76, 69, 65, 60, 54, 50, 51, 62, 72, 77),
(4, 'Kars',      77, 77, 77, 71, 67, 67, 64, 61, 62, 69, 75, 77),
(4, 'Sivas',     77, 75, 71, 66, 64, 59, 53, 51, 55, 65, 73, 78);

-- Monthly mean outdoor temperature (°C) per region; AY_KODU 1 = January.
CREATE TABLE BOLGE_DIS_SICAKLIK_DEGERLERI (
    BOLGE_KODU INTEGER NOT NULL,
    AY_KODU INTEGER NOT NULL,
    SICAKLIK DOUBLE,
    PRIMARY KEY (BOLGE_KODU, AY_KODU)
);
INSERT INTO BOLGE_DIS_SICAKLIK_DEGERLERI VALUES
(1, 1, 8.1), (1, 2, 8.8), (1, 3, 10.8), (1, 4, 14.9), (1, 5, 19.6), (1, 6, 23.9),
(1, 7, 26.6), (1, 8, 26.3), (1, 9, 23.4), (1, 10, 18.9), (1, 11, 14.0), (1, 12, 10.2),
(2, 1, 2.9), (2, 2, 4.3), (2, 3, 7.1), (2, 4, 11.9), (2, 5, 16.9), (2, 6, 21.2),
(2, 7, 23.9), (2, 8, 23.6), (2, 9, 19.8), (2, 10, 14.6), (2, 11, 9.1), (2, 12, 4.9),
(3, 1, -0.3), (3, 2, 0.1), (3, 3, 4.5), (3, 4, 9.7), (3, 5, 14.6), (3, 6, 18.8),
(3, 7, 22.2), (3, 8, 21.9), (3, 9, 17.7), (3, 10, 11.9), (3, 11, 5.9), (3, 12, 1.8),
(4, 1, -5.4), (4, 2, -4.9), (4, 3, -0.1), (4, 4, 7.0), (4, 5, 12.2), (4, 6, 16.2),
(4, 7, 20.0), (4, 8, 19.9), (4, 9, 15.4), (4, 10, 9.4), (4, 11, 2.5), (4, 12, -2.4);

-- Monthly mean solar radiation (W/m²) on vertical surfaces; YON_KODU 1 = south, 2 = north,
-- 3 = east/west (the code reads west as 3). The same values serve every region.
CREATE TABLE GUNES_ISIGI_KAZANIMLARI (
    BOLGE_KODU INTEGER NOT NULL,
    YON_KODU INTEGER NOT NULL,
    AY_KODU INTEGER NOT NULL,
    GUNES_ISIGI_SIDDETI DOUBLE,
    PRIMARY KEY (BOLGE_KODU, YON_KODU, AY_KODU)
);
INSERT INTO GUNES_ISIGI_KAZANIMLARI
SELECT b.column1, g.column1, g.column2, g.column3
FROM (VALUES (1), (2), (3), (4)) AS b CROSS JOIN (VALUES
(1, 1, 72), (1, 2, 91), (1, 3, 96), (1, 4, 92), (1, 5, 83), (1, 6, 77),
(1, 7, 81), (1, 8, 92), (1, 9, 108), (1, 10, 112), (1, 11, 88), (1, 12, 72),
(2, 1, 26), (2, 2, 34), (2, 3, 46), (2, 4, 63), (2, 5, 78), (2, 6, 86),
(2, 7, 85), (2, 8, 73), (2, 9, 55), (2, 10, 39), (2, 11, 28), (2, 12, 22),
(3, 1, 43), (3, 2, 58), (3, 3, 75), (3, 4, 95), (3, 5, 110), (3, 6, 118),
(3, 7, 120), (3, 8, 112), (3, 9, 92), (3, 10, 70), (3, 11, 46), (3, 12, 37)) AS g;

-- Internal heat gain (W/m²) and indoor relative humidity (%) per building type.
CREATE TABLE BINA_TIPLERI (
    BINA_TIPI_ID INTEGER NOT NULL PRIMARY KEY,
    BINA_TIPI_ADI TEXT,
    IC_KAZANC INTEGER,
    BAGIL_NEM INTEGER
);
INSERT INTO BINA_TIPLERI VALUES (1, 'Konut', 5, 65), (2, 'Ticari', 10, 65);

-- Materials. BASLIK: '2' a heading (context menu), '0' any element, 'W' walls, 'C' ceilings,
-- 'F' floors, 'AG'/'AT'/'AB'/'AK' air layers, whose YOGUNLUK holds the layer's R (m²K/W) and
-- whose LAMBDA is empty. YOGUSMA is the condensation class: c normal, d non-absorbing, e1 wood,
-- e2 wood products. Id 0 is kept for user-defined layers.
CREATE TABLE YAPI_BILESENLERI_LIST (
    YAPI_BILESENI_LIST_ID INTEGER NOT NULL PRIMARY KEY,
    SIRA_NO_KOD TEXT NOT NULL,
    ADI TEXT,
    BASLIK TEXT,
    YOGUNLUK TEXT NOT NULL DEFAULT '',
    LAMBDA TEXT,
    MU TEXT,
    YOGUSMA TEXT,
    DOSYA_YOLU TEXT,
    DOSYA_YOLU_R TEXT NOT NULL DEFAULT ''
);
INSERT INTO YAPI_BILESENLERI_LIST VALUES
(1, '1', 'Sıvalar ve harçlar', '2', '', '', '', '0', '', ''),
(2, '1.1', 'Kireç-çimento harcı', '0', '1800', '1,00', '20', 'c', '/pix/SIVA.jpg', '/pix/SIVA_R.jpg'),
(3, '1.2', 'Çimento harcı, çimento şapı', '0', '2000', '1,60', '20', 'c', '/pix/SIVA.jpg', '/pix/SIVA_R.jpg'),
(4, '1.3', 'Alçı sıva', '0', '1200', '0,51', '10', 'c', '/pix/SIVA.jpg', '/pix/SIVA_R.jpg'),
(10, '2', 'Betonlar', '2', '', '', '', '0', '', ''),
(11, '2.1', 'Betonarme', '0', '2400', '2,50', '80', 'c', '/pix/BETON.jpg', '/pix/BETON_R.jpg'),
(20, '3', 'Duvar blokları', '2', '', '', '', '0', '', ''),
(21, '3.1', 'Düşey delikli tuğla', 'W', '1000', '0,45', '5', 'c', '/pix/TUGLA.jpg', '/pix/TUGLA_R.jpg'),
(22, '3.2', 'Gazbeton duvar bloğu', 'W', '500', '0,16', '5', 'c', '/pix/GAZBETON.jpg', '/pix/GAZBETON_R.jpg'),
(30, '4', 'Isı yalıtım malzemeleri', '2', '', '', '', '0', '', ''),
(31, '4.1', 'Ekspande polistiren (EPS) levha', '0', '15', '0,040', '20', 'c', '/pix/YALITIM.jpg', '/pix/YALITIM_R.jpg'),
(32, '4.2', 'Ekstrüde polistiren (XPS) levha', '0', '25', '0,035', '80', 'd', '/pix/YALITIM.jpg', '/pix/YALITIM_R.jpg'),
(33, '4.3', 'Taş yünü levha', '0', '100', '0,040', '1', 'c', '/pix/YALITIM.jpg', '/pix/YALITIM_R.jpg'),
(40, '6', 'Ahşap ve ahşap ürünleri', '2', '', '', '', '0', '', ''),
(41, '6.1', 'Çam, köknar', '0', '600', '0,13', '40', 'e1', '/pix/AHSAP.jpg', '/pix/AHSAP_R.jpg'),
(42, '6.2', 'Yönlendirilmiş yonga levha (OSB)', '0', '650', '0,13', '50', 'e2', '/pix/AHSAP.jpg', '/pix/AHSAP_R.jpg'),
(50, '8', 'Kaplamalar', '2', '', '', '', '0', '', ''),
(51, '8.1', 'Seramik döşeme kaplaması', 'F', '2000', '1,30', '200', 'd', '/pix/SERAMIK.jpg', '/pix/SERAMIK_R.jpg'),
(52, '8.2', 'Alçı karton asma tavan levhası', 'C', '900', '0,25', '8', 'c', '/pix/ALCI.jpg', '/pix/ALCI_R.jpg'),
(60, '9', 'Hava tabakaları', '2', '', '', '', '0', '', ''),
(61, '9.1', 'Durgun hava tabakası, yatay ısı akışı (2,5 cm)', 'AG', '0,18', '', '1', '0', '/pix/HAVA.jpg', '/pix/HAVA_R.jpg'),
(62, '9.2', 'Durgun hava tabakası, yukarı ısı akışı (2,5 cm)', 'AT', '0,16', '', '1', '0', '/pix/HAVA.jpg', '/pix/HAVA_R.jpg'),
(63, '9.3', 'Durgun hava tabakası, aşağı ısı akışı (2,5 cm)', 'AB', '0,19', '', '1', '0', '/pix/HAVA.jpg', '/pix/HAVA_R.jpg'),
(64, '9.4', 'Durgun hava tabakası, yatay ısı akışı (5 cm)', 'AK', '0,18', '', '1', '0', '/pix/HAVA.jpg', '/pix/HAVA_R.jpg');
