-- Passive (reinforcing) steel catalogue: made at build time into BaseDadesAcerPassiu.mdb (SQLite)
-- beside the program. Tables and columns as BaseDadesAcerPassiuDataSet (all text, TipusAcerPassiu
-- the key). Values in SI as the forms label them: moduli and stresses in Pa, CoeficientTèrmic in
-- 1/ºC, Densitat in kg/m3, PesEspecific in N/m3, DeformacióCaracterística (strain at maximum
-- force) as a ratio. TensioCaracterística = fyk, TensioCàlcul = fyd, TensioTensat = ftk.
--  EHE: EHE-08 table 32.2.a, Es 200 GPa, gamma_s 1.15.
--  EC2: EN 1992-1-1 annex C (classes A, B, C), Es 200 GPa, gamma_s 1.15, alfa 1E-5.
--  ACI: ASTM A615 / A706 grades (ksi), Es 29000 ksi; fyd = phi fy with phi = 0.9.
--  BS8110: BS 4449 grade 460 A and B, Es 200 GPa, gamma_m 1.05.
--  CEB: CEB-FIP Model Code 1990 ductility classes A and B, Es 200 GPa, gamma_s 1.15, alfa 1E-5.
--  GB50010: GB 50010-2010 tables 4.2.2-4.2.5 (fyk, fstk, fy, Es, delta_gt).
--  Steel: nu 0.3, G = E/2(1+nu), 7850 kg/m3, 78.5 kN/m3, alfa 1.2E-5 unless said.
-- Usuari holds the user's own steels and starts empty.
CREATE TABLE `EHE` (`TipusAcerPassiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `TensioCàlcul` VARCHAR(50), `TensioTensat` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `EHE` VALUES ('B 400 S', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '4E+08', '3.4783E+08', '4.4E+08', '0.05', '1.15');
INSERT INTO `EHE` VALUES ('B 500 S', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '5E+08', '4.3478E+08', '5.5E+08', '0.05', '1.15');
INSERT INTO `EHE` VALUES ('B 400 SD', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '4E+08', '3.4783E+08', '4.8E+08', '0.09', '1.15');
INSERT INTO `EHE` VALUES ('B 500 SD', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '5E+08', '4.3478E+08', '5.75E+08', '0.075', '1.15');
CREATE TABLE `EC2` (`TipusAcerPassiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `TensioCàlcul` VARCHAR(50), `TensioTensat` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `EC2` VALUES ('B500A', '2E+11', '0.3', '7.6923E+10', '1E-05', '7850', '78500', '5E+08', '4.3478E+08', '5.25E+08', '0.025', '1.15');
INSERT INTO `EC2` VALUES ('B500B', '2E+11', '0.3', '7.6923E+10', '1E-05', '7850', '78500', '5E+08', '4.3478E+08', '5.4E+08', '0.05', '1.15');
INSERT INTO `EC2` VALUES ('B500C', '2E+11', '0.3', '7.6923E+10', '1E-05', '7850', '78500', '5E+08', '4.3478E+08', '5.75E+08', '0.075', '1.15');
CREATE TABLE `ACI` (`TipusAcerPassiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `TensioCàlcul` VARCHAR(50), `TensioTensat` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `ACI` VALUES ('A615 Grade 40', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '2.7579E+08', '2.4821E+08', '4.1369E+08', '0.11', '1.1111');
INSERT INTO `ACI` VALUES ('A615 Grade 60', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '4.1369E+08', '3.7232E+08', '6.2053E+08', '0.07', '1.1111');
INSERT INTO `ACI` VALUES ('A706 Grade 60', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '4.1369E+08', '3.7232E+08', '5.5158E+08', '0.1', '1.1111');
CREATE TABLE `BS8110` (`TipusAcerPassiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `TensioCàlcul` VARCHAR(50), `TensioTensat` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `BS8110` VALUES ('460A', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '4.6E+08', '4.381E+08', '4.83E+08', '0.025', '1.05');
INSERT INTO `BS8110` VALUES ('460B', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '4.6E+08', '4.381E+08', '4.968E+08', '0.05', '1.05');
CREATE TABLE `CEB` (`TipusAcerPassiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `TensioCàlcul` VARCHAR(50), `TensioTensat` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `CEB` VALUES ('S 400 A', '2E+11', '0.3', '7.6923E+10', '1E-05', '7850', '78500', '4E+08', '3.4783E+08', '4.32E+08', '0.05', '1.15');
INSERT INTO `CEB` VALUES ('S 500 A', '2E+11', '0.3', '7.6923E+10', '1E-05', '7850', '78500', '5E+08', '4.3478E+08', '5.4E+08', '0.05', '1.15');
INSERT INTO `CEB` VALUES ('S 500 B', '2E+11', '0.3', '7.6923E+10', '1E-05', '7850', '78500', '5E+08', '4.3478E+08', '5.25E+08', '0.025', '1.15');
CREATE TABLE `GB50010` (`TipusAcerPassiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `TensioCàlcul` VARCHAR(50), `TensioTensat` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `GB50010` VALUES ('HPB300', '2.1E+11', '0.3', '8.0769E+10', '1.2E-05', '7850', '78500', '3E+08', '2.7E+08', '4.2E+08', '0.1', '1.1');
INSERT INTO `GB50010` VALUES ('HRB335', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '3.35E+08', '3E+08', '4.55E+08', '0.075', '1.1');
INSERT INTO `GB50010` VALUES ('HRB400', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '4E+08', '3.6E+08', '5.4E+08', '0.075', '1.1');
INSERT INTO `GB50010` VALUES ('HRB500', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '5E+08', '4.35E+08', '6.3E+08', '0.075', '1.15');
CREATE TABLE `Usuari` (`TipusAcerPassiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `TensioCàlcul` VARCHAR(50), `TensioTensat` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
