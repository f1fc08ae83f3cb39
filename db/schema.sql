-- The EMR tables that the Antenatal Notes page reads and writes. Safe to run again.

CREATE TABLE IF NOT EXISTS op_consultation (
    opn_key      serial PRIMARY KEY,
    visit_slno   text,
    pt_no        text NOT NULL,
    doctor_code  text,
    user_code    text,
    visit_date   date
);

-- One antenatal record a consultation. Flags hold 'Y' or 'N'; the examination, ultrasound and
-- pelvic assessment dates are kept as the form shows them (dd/MM/yyyy).
CREATE TABLE IF NOT EXISTS antenatal_notes (
    opn_key integer PRIMARY KEY REFERENCES op_consultation,
    ann_startopnkey integer,
    anc_obstetrics char(1),
    gravida text, para text,
    tot_live_birth integer, tot_abortion integer, tot_ectopic integer, tot_stillbirth integer,
    tot_neonatal_death integer, tot_pregnancy integer,
    heavy_birth_weight numeric, low_birth_weight numeric,
    ann_menarch text, ann_marital text, lmp_cycle text, anc_medicalhist text,
    lmp date, edd date, us date, edd_revised date, lmp_confident char(1),
    anc_aanemia text, anc_uti text, anc_torchinfec text, anc_others text,
    micturition text, bowels text, dymeno text, flow text, imb char(1), pcb char(1), pmb char(1),
    anc_menstrualhist text, anc_maritalhist text, anc_inferttreatment text, anc_pastsurgical text,
    anc_familyhist text, anc_congenital text, anc_allergies text, bg_code text,
    and_phyexamdate text,
    pe_head char(1), pe_head_rem text, pe_ent char(1), pe_ent_rem text, pe_teeth char(1), pe_teeth_rem text,
    pe_breast char(1), pe_breast_rem text, pe_resp char(1), pe_resp_rem text, pe_abdomen char(1), pe_abdomen_rem text,
    pe_cytology char(1), pe_cytology_rem text, pe_neuro char(1), pe_neuro_rem text, pe_heart char(1), pe_heart_rem text,
    pe_pelvis char(1), pe_pelvis_rem text, pe_vagina char(1), pe_vagina_rem text, pe_fornices char(1), pe_fornices_rem text,
    pe_uterus char(1), pe_uterus_rem text, pe_cervix char(1), pe_cervix_rem text, pe_adnexa char(1), pe_adnexa_rem text,
    us_date text, us_gestage text, us_ageduration text, us_gestagedays text, us_amnofluid text, us_presentation text,
    anc_maturity text, us_plasanta text, us_bpd text, us_fl text, us_ac text, us_efw text, us_crl text, us_pl text,
    us_gs text, us_ys text, us_nt text, us_hc text, us_afi text, us_fh text, anc_doppler text, anc_ratio text,
    anc_ectopic text, us_comments text, us_gender text,
    da_assess text, and_pelvicasesdate text, da_antenotes text, da_genetic text,
    dt_smoke char(1), dt_smokerem text, dt_alcohol char(1), dt_alcoholrem text, dt_drug char(1), dt_drugrem text,
    dt_workplan char(1), dt_workplanrem text, dt_exercise char(1), dt_exerciserem text, dt_coitus char(1), dt_coitusrem text,
    dt_rest char(1), dt_restrem text, dt_travel char(1), dt_travelrem text, dt_premature char(1), dt_prematurerem text,
    dt_pregnancy char(1), dt_pregnancyrem text, dt_prenatal char(1), dt_prenatalrem text, dt_dental char(1), dt_dentalrem text,
    anc_rskjvd char(1), anc_rskjvdrem text, dt_breastfeed char(1), dt_breastfeedrem text, dt_nutrition char(1), dt_nutritionrem text,
    dt_diet char(1), dt_dietrem text, dt_breastcare char(1), dt_breastcarerem text, dt_fmcounts char(1), dt_fmcountsrem text,
    dt_painrelief char(1), dt_painreliefrem text, dt_deliverytype char(1), dt_deliverytyperem text,
    dt_laboursupp char(1), dt_laboursupprem text, dt_earlydischarge char(1), dt_earlydischargerem text,
    dt_circum char(1), dt_circumrem text, dt_room char(1), dt_roomrem text, anc_dtother char(1), anc_dtothersrem text
);

-- The patient's previous pregnancies, numbered by pp_slno.
CREATE TABLE IF NOT EXISTS prev_pregnancy (
    pt_no text NOT NULL,
    pp_slno integer NOT NULL,
    pp_year text, pp_gender text, pp_gestage text, pp_birthwt numeric, pp_deltype text,
    pp_birthplace text, pp_duration text, ppc_currstatus text, pp_comments text,
    opn_key integer, doctor_code text,
    PRIMARY KEY (pt_no, pp_slno)
);

CREATE TABLE IF NOT EXISTS blood_group (
    bg_code text PRIMARY KEY,
    bgc_alias text NOT NULL
);

INSERT INTO blood_group (bg_code, bgc_alias) VALUES
    ('1', 'A+'), ('2', 'A-'), ('3', 'B+'), ('4', 'B-'), ('5', 'AB+'), ('6', 'AB-'), ('7', 'O+'), ('8', 'O-')
ON CONFLICT DO NOTHING;
