-- The tables that the blood transfusion monitoring page reads and writes, and their master rows.
-- Column names: a table prefix, then C for text, N for numbers, D for dates.
DROP TABLE IF EXISTS bloodtransfusionobservation, bloodtransfusionmonitoring, bloodbagstock, bloodcomponent, bloodgroup,
    vitals, ipadmission, bed, room, doctor, patient, hospital;

CREATE TABLE hospital (hoc_code text PRIMARY KEY, hon_lastprocreqno numeric NOT NULL DEFAULT 0);
CREATE TABLE patient (ptc_ptno text PRIMARY KEY, ptc_ptname text NOT NULL, ptc_sex text NOT NULL, ptd_dob date NOT NULL);
CREATE TABLE doctor (doc_code text PRIMARY KEY, doc_name text NOT NULL);
CREATE TABLE room (rmc_code text PRIMARY KEY, rmc_desc text NOT NULL);
CREATE TABLE bed (bdc_code text PRIMARY KEY, bdc_bedno text NOT NULL, bdc_nursingstation text NOT NULL,
    bdc_roomtype text NOT NULL, bdc_rmcode text REFERENCES room);
CREATE TABLE ipadmission (ipc_ipno text PRIMARY KEY, ipc_ptno text NOT NULL REFERENCES patient, ipd_admitdate timestamp NOT NULL,
    ipc_docode text NOT NULL REFERENCES doctor, ipc_bdcode text NOT NULL REFERENCES bed);
CREATE TABLE vitals (vsc_ipno text NOT NULL REFERENCES ipadmission, vsd_date timestamp NOT NULL, vsn_temp numeric,
    vsn_pulse numeric, vsn_resp numeric, vsn_spo2 numeric, vsn_sbp numeric);
CREATE TABLE bloodgroup (bg_code text PRIMARY KEY, bgc_name text NOT NULL);
CREATE TABLE bloodcomponent (bc_code text PRIMARY KEY, bcc_componentname text NOT NULL);
CREATE TABLE bloodbagstock (bcsh_bagno text PRIMARY KEY, bcsh_bgcode text REFERENCES bloodgroup,
    bcsh_processdate date, bcsh_expirydate date);
CREATE TABLE bloodtransfusionmonitoring (bmn_slno numeric PRIMARY KEY, bmc_ptno text NOT NULL, bmc_ipno text NOT NULL,
    bmc_docode text, bmc_bagno text NOT NULL, bmc_bagbgcode text, bmc_bloodgroup text, bmc_bgcode text,
    bmd_bagdateofcollection date, bmd_bagdateofexpiry date, bmc_contrantaken text NOT NULL DEFAULT '2', bmc_bccode text,
    bmc_followinstruct text, bmc_chills text NOT NULL DEFAULT '0', bmc_fever text NOT NULL DEFAULT '0',
    bmc_urticaria text NOT NULL DEFAULT '0', bmc_painattransfusion text NOT NULL DEFAULT '0',
    bmc_dyspnoea text NOT NULL DEFAULT '0', bmc_hypotension text NOT NULL DEFAULT '0', bmc_shock text NOT NULL DEFAULT '0',
    bmc_hemoglobinuria text NOT NULL DEFAULT '0', bmc_oliguriaanuria text NOT NULL DEFAULT '0',
    bmd_entrydate timestamp NOT NULL DEFAULT now());
CREATE TABLE bloodtransfusionobservation (bmn_slno numeric NOT NULL REFERENCES bloodtransfusionmonitoring ON DELETE CASCADE,
    bmn_cnt integer NOT NULL, bmd_time timestamp, bmn_pulse numeric, bmn_bp numeric, bmn_temp numeric, bmn_resp numeric,
    PRIMARY KEY (bmn_slno, bmn_cnt));

INSERT INTO bloodgroup VALUES ('1', 'A+'), ('2', 'A-'), ('3', 'B+'), ('4', 'B-'), ('5', 'AB+'), ('6', 'AB-'), ('7', 'O+'), ('8', 'O-');
INSERT INTO bloodcomponent VALUES ('WB', 'Whole Blood'), ('PRBC', 'Packed Red Blood Cells'), ('FFP', 'Fresh Frozen Plasma'),
    ('PLT', 'Platelet Concentrate'), ('CRYO', 'Cryoprecipitate');
