-- Active (prestressing) steel catalogue: made at build time into BaseDadesAcerActiu.mdb (SQLite)
-- beside the program. Same tables as the passive steel catalogue, with its columns in CAcer's
-- order: name, modulus, Poisson, shear modulus, thermal coefficient, density, specific weight,
-- fpk (characteristic tensile strength: EC2's fpk, EHE's fmax, ACI's fpu), strain at maximum
-- force, relaxation at 1000 h under 80 % of fpk (%), partial safety factor. SI units as above.
--  EHE: EHE-08 arts. 34, 35, 38.8, 38.9 (wires 200 GPa, strands 190 GPa, relaxation 5.5 %).
--  EC2: EN 1992-1-1 3.3 / EN 10138 (wires 205 GPa, strands 195 GPa, class 2 relaxation 4.5 %).
--  ACI: ASTM A416 low-relaxation strand (28500 ksi, 3.5 % at 80 %), phi = 0.9.
--  BS8110: BS 5896 strand, relaxation class 2 (4.5 % at 80 %), gamma_m 1.05.
--  CEB: CEB-FIP Model Code 1990, relaxation class 2.
--  GB50010: GB 50010-2010 table 4.2.3-2 / 4.2.5 strand, gamma_s 1.2, GB/T 5224 relaxation.
--  Steel: nu 0.3, G = E/2(1+nu), 7850 kg/m3, 78.5 kN/m3, alfa 1.2E-5 unless 1E-5 (EC2, CEB).
-- Usuari holds the user's own steels and starts empty.
CREATE TABLE `EHE` (`TipusAcerActiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `Relaxació80` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `EHE` VALUES ('Y 1770 C', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '1.77E+09', '0.035', '5.5', '1.15');
INSERT INTO `EHE` VALUES ('Y 1860 C', '2E+11', '0.3', '7.6923E+10', '1.2E-05', '7850', '78500', '1.86E+09', '0.035', '5.5', '1.15');
INSERT INTO `EHE` VALUES ('Y 1770 S7', '1.9E+11', '0.3', '7.3077E+10', '1.2E-05', '7850', '78500', '1.77E+09', '0.035', '5.5', '1.15');
INSERT INTO `EHE` VALUES ('Y 1860 S7', '1.9E+11', '0.3', '7.3077E+10', '1.2E-05', '7850', '78500', '1.86E+09', '0.035', '5.5', '1.15');
CREATE TABLE `EC2` (`TipusAcerActiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `Relaxació80` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `EC2` VALUES ('Y1770C', '2.05E+11', '0.3', '7.8846E+10', '1E-05', '7850', '78500', '1.77E+09', '0.035', '4.5', '1.15');
INSERT INTO `EC2` VALUES ('Y1860C', '2.05E+11', '0.3', '7.8846E+10', '1E-05', '7850', '78500', '1.86E+09', '0.035', '4.5', '1.15');
INSERT INTO `EC2` VALUES ('Y1770S7', '1.95E+11', '0.3', '7.5E+10', '1E-05', '7850', '78500', '1.77E+09', '0.035', '4.5', '1.15');
INSERT INTO `EC2` VALUES ('Y1860S7', '1.95E+11', '0.3', '7.5E+10', '1E-05', '7850', '78500', '1.86E+09', '0.035', '4.5', '1.15');
CREATE TABLE `ACI` (`TipusAcerActiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `Relaxació80` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `ACI` VALUES ('A416 Grade 250', '1.965E+11', '0.3', '7.5577E+10', '1.2E-05', '7850', '78500', '1.7237E+09', '0.035', '3.5', '1.1111');
INSERT INTO `ACI` VALUES ('A416 Grade 270', '1.965E+11', '0.3', '7.5577E+10', '1.2E-05', '7850', '78500', '1.8616E+09', '0.035', '3.5', '1.1111');
CREATE TABLE `BS8110` (`TipusAcerActiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `Relaxació80` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `BS8110` VALUES ('15.2 Standard 1670', '1.95E+11', '0.3', '7.5E+10', '1.2E-05', '7850', '78500', '1.67E+09', '0.035', '4.5', '1.05');
INSERT INTO `BS8110` VALUES ('15.7 Super 1770', '1.95E+11', '0.3', '7.5E+10', '1.2E-05', '7850', '78500', '1.77E+09', '0.035', '4.5', '1.05');
INSERT INTO `BS8110` VALUES ('12.9 Super 1860', '1.95E+11', '0.3', '7.5E+10', '1.2E-05', '7850', '78500', '1.86E+09', '0.035', '4.5', '1.05');
CREATE TABLE `CEB` (`TipusAcerActiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `Relaxació80` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `CEB` VALUES ('Y1770 (CEB)', '1.95E+11', '0.3', '7.5E+10', '1E-05', '7850', '78500', '1.77E+09', '0.035', '4.5', '1.15');
INSERT INTO `CEB` VALUES ('Y1860 (CEB)', '1.95E+11', '0.3', '7.5E+10', '1E-05', '7850', '78500', '1.86E+09', '0.035', '4.5', '1.15');
CREATE TABLE `GB50010` (`TipusAcerActiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `Relaxació80` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
INSERT INTO `GB50010` VALUES ('1x7 1720', '1.95E+11', '0.3', '7.5E+10', '1.2E-05', '7850', '78500', '1.72E+09', '0.035', '4.5', '1.2');
INSERT INTO `GB50010` VALUES ('1x7 1860', '1.95E+11', '0.3', '7.5E+10', '1.2E-05', '7850', '78500', '1.86E+09', '0.035', '4.5', '1.2');
CREATE TABLE `Usuari` (`TipusAcerActiu` VARCHAR(50) NOT NULL PRIMARY KEY, `MòdulElasticitat` VARCHAR(50), `CoeficientPoisson` VARCHAR(50), `MòdulTorció` VARCHAR(50), `CoeficientTèrmic` VARCHAR(50), `Densitat` VARCHAR(50), `PesEspecific` VARCHAR(50), `TensioCaracterística` VARCHAR(50), `DeformacióCaracterística` VARCHAR(50), `Relaxació80` VARCHAR(50), `CoeficientSeguretat` VARCHAR(50));
