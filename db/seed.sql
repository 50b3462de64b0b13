-- Masters the page's jobs need, and one doctor, patient and two visits to try the page on.
-- run.sh replaces @FTP_PORT@ and @HTTP_PORT@ before loading this file.

INSERT INTO HospitalSettings (HO_CODE, FTP_IMAGE_PATH, FTP_USER, FTP_PASSWORD, WEB_IMAGE_PATH, ENABLE_INVGST_REQUEST, INC_DIAGMANDATORY)
VALUES ('H01', 'ftp://127.0.0.1:@FTP_PORT@', 'dental', 'dental', 'http://127.0.0.1:@HTTP_PORT@/DentalImages', 'N', 'N');

INSERT INTO DentalType VALUES ('D001', 'Adult'), ('D002', 'Pediatric');

-- Teeth (FDI numbers): 30 x 50 boxes on a 560 x 200 chart, upper arch at y 20, lower at y 130,
-- quadrants 1, 4, 5, 8 left of the midline (x 270), 2, 3, 6, 7 right of it.
INSERT INTO ToothMaster (PDC_CODE, TOOTH_NO, PD_CODE, MSTCOORDS)
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 8),
q(quad, type, cnt, y) AS (VALUES (1, 'D001', 8, 20), (2, 'D001', 8, 20), (3, 'D001', 8, 130), (4, 'D001', 8, 130),
    (5, 'D002', 5, 20), (6, 'D002', 5, 20), (7, 'D002', 5, 130), (8, 'D002', 5, 130)),
t AS (SELECT type, quad * 10 + i AS tooth, y, CASE WHEN quad IN (1, 4, 5, 8) THEN 270 - i * 32 ELSE 240 + i * 32 END AS x
    FROM q JOIN n ON n.i <= q.cnt)
SELECT type, tooth, 'T' || tooth, x || ',' || y || ',' || (x + 30) || ',' || y || ',' || (x + 30) || ',' || (y + 50) || ',' || x || ',' || (y + 50)
FROM t ORDER BY type, tooth;

-- Eight areas (teeth 1-8 of the right side) on each of the eight chart views.
INSERT INTO CoordsArea (VIEW_KEY, AREA_DESC, SHAPE, COORDS)
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 8),
v(k) AS (VALUES ('UBREX'), ('UBRTR'), ('LBREX'), ('LBRTR'), ('UPREX'), ('UPRTR'), ('LLREX'), ('LLRTR'))
SELECT k, 'Tooth ' || i, 'rect', (i * 40 - 30) || ',20,' || (i * 40) || ',120' FROM v JOIN n ORDER BY k, i;

INSERT INTO RefHospital VALUES ('RH01', 'City Dental Hospital'), ('RH02', 'Maxillofacial Surgery Centre'),
    ('RH03', 'University Dental College');

INSERT INTO DentalProcedure (PD_CODE, PD_DESC, CPT, RATE, PD_TYPE, REPORT_TYPE, OUTLET_CODE, OUTLET, INS_COVERED, APPROVAL_REQD) VALUES
    ('DP001', 'Periodic oral evaluation', 'D0120', 150, 'Diagnostic', 'P', 'DEN', 'Dental Clinic', 'Y', 'N'),
    ('DP002', 'Comprehensive oral evaluation', 'D0150', 250, 'Diagnostic', 'P', 'DEN', 'Dental Clinic', 'Y', 'N'),
    ('DP003', 'Intraoral periapical radiograph, first image', 'D0220', 80, 'Diagnostic', 'R', 'RAD', 'Radiology', 'Y', 'N'),
    ('DP004', 'Prophylaxis, adult', 'D1110', 300, 'Preventive', 'P', 'DEN', 'Dental Clinic', 'Y', 'N'),
    ('DP005', 'Prophylaxis, child', 'D1120', 200, 'Preventive', 'P', 'DEN', 'Dental Clinic', 'Y', 'N'),
    ('DP006', 'Amalgam, one surface', 'D2140', 350, 'Restorative', 'P', 'DEN', 'Dental Clinic', 'Y', 'N'),
    ('DP007', 'Resin-based composite, one surface, anterior', 'D2330', 400, 'Restorative', 'P', 'DEN', 'Dental Clinic', 'Y', 'N'),
    ('DP008', 'Resin-based composite, one surface, posterior', 'D2391', 450, 'Restorative', 'P', 'DEN', 'Dental Clinic', 'Y', 'N'),
    ('DP009', 'Crown, porcelain/ceramic', 'D2740', 2500, 'Restorative', 'P', 'LAB', 'Dental Laboratory', 'Y', 'Y'),
    ('DP010', 'Endodontic therapy, anterior tooth', 'D3310', 1800, 'Endodontics', 'P', 'DEN', 'Dental Clinic', 'Y', 'Y'),
    ('DP011', 'Endodontic therapy, molar tooth', 'D3330', 2800, 'Endodontics', 'P', 'DEN', 'Dental Clinic', 'Y', 'Y'),
    ('DP012', 'Periodontal scaling and root planing, four or more teeth per quadrant', 'D4341', 900, 'Periodontics', 'P', 'DEN', 'Dental Clinic', 'Y', 'N'),
    ('DP013', 'Extraction, erupted tooth or exposed root', 'D7140', 500, 'Oral Surgery', 'P', 'DEN', 'Dental Clinic', 'Y', 'N'),
    ('DP014', 'Extraction, erupted tooth requiring removal of bone', 'D7210', 900, 'Oral Surgery', 'P', 'DEN', 'Dental Clinic', 'Y', 'Y'),
    ('DP015', 'Palliative treatment of dental pain', 'D9110', 200, 'Adjunctive', 'P', 'DEN', 'Dental Clinic', 'N', 'N'),
    ('DP016', 'External bleaching, per arch', 'D9972', 1200, 'Adjunctive', 'P', 'DEN', 'Dental Clinic', 'N', 'N');

INSERT INTO Icd (ICD_CODE, ICD_DESC) VALUES ('K02.1', 'Caries of dentine'), ('K02.2', 'Caries of cementum'),
    ('K02.9', 'Dental caries, unspecified'), ('K03.0', 'Excessive attrition of teeth'), ('K04.0', 'Pulpitis'),
    ('K04.7', 'Periapical abscess without sinus'), ('K05.1', 'Chronic gingivitis'), ('K05.3', 'Chronic periodontitis'),
    ('K08.1', 'Loss of teeth due to accident, extraction or local periodontal disease'), ('S02.5', 'Fracture of tooth');

INSERT INTO Doctor VALUES ('D01', 'Sarah Thomas', 'Dr.');
INSERT INTO DoctorSettings VALUES ('D01', 'N');
INSERT INTO DocFavourite VALUES ('D01', 'DP001'), ('D01', 'DP004');
INSERT INTO DocFavDiagnosis VALUES ('D01', 'K02.1');

-- Insurance category CAT-A: preventive care outside the OP credit limit.
INSERT INTO Insurance VALUES ('INS0001', 'Dental Care Plus', 'CAT-A', 5000, 'Y');
INSERT INTO InsCategory (INC_CODE, PD_CODE, INC_EXCLUDELIMIT) VALUES ('CAT-A', 'DP004', 'Y'), ('CAT-A', 'DP009', 'N');

INSERT INTO Patient (PT_NO, PT_NAME, PT_GENDER, PT_DOB) VALUES ('P0001', 'John Mathew', 'M', '1985-04-12');
INSERT INTO Visit (VSC_SLNO, PT_NO, DO_CODE, VISIT_DATE, INS_SLNO, SCHEME_CODE, VSC_STATUS) VALUES
    ('V0001', 'P0001', 'D01', '2025-01-06', '', '', 'C'),
    ('V0002', 'P0001', 'D01', '2025-02-03', 'INS0001', 'SCH01', 'O');

-- The earlier visit's consultation, with an exam entry, a diagnosis and a billed order line.
INSERT INTO OpConsult (OPN_KEY, VSC_SLNO, PT_NO, DO_CODE, VISIT_DATE, USER_CODE, HO_CODE, PRIORITY, RSLT_READY)
VALUES (1, 'V0001', 'P0001', 'D01', '2025-01-06', 'U01', 'H01', 'L', 'Y');
INSERT INTO DentalGI VALUES (1, 1);
INSERT INTO DentalExamEntry (GI_SLNO, LYM_OTH, IO_LIPS, IO_CHEEKS, IO_TONQUE, IO_PHARYNX, IO_FOM, IO_OTHERS, GST_ENTRY,
    PS_COLOR, PS_MARGINS, PS_PAPILLAE, PS_CONSISTANCY, PS_ARCHI, P_BLEEDING, PCC_EXAMMINATION, RH_CODE)
VALUES (1, '', 'Normal', 'Normal', 'Normal', 'Normal', 'Normal', '', 'Fair', 'Pink', 'Rounded', 'Pointed', 'Firm',
    'Regular', 'Y', 'Deep caries on 36', '');
INSERT INTO DentalDiagnosis (OPN_KEY, ICD_CODE, ICD_VERSION, ICD_LEVEL, ICD_TYPE, TOOTH_NO, SURFACE, DDN_SLNO, DDC_PDCODE, USER_CODE, HO_CODE)
SELECT 1, 'K02.1', 'ICD10', 1, 2, '36', 'O', TOOTH_SLNO, PD_CODE, 'U01', 'H01' FROM ToothMaster WHERE TOOTH_NO = '36';
INSERT INTO DentalOrder (OPN_KEY, PO_SLNO, POD_DATE, PD_CODE, LB_CODE, POC_PDCODE, PD_SLNO, QTY, AMT, TOOTH_NO, SURFACES, BILLED, PRIORITY, USER_CODE)
SELECT 1, '1', '2025-01-06', 'DP008', 'DEN', PD_CODE, TOOTH_SLNO, 1, 450, '36', 'O', 'Y', 'L', 'U01' FROM ToothMaster WHERE TOOTH_NO = '36';
