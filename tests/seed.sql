-- The tests' own rows (requests 9001 to 9003). Loaded by test.sh after the schema; safe to load again.
DELETE FROM ins_query WHERE inc_slno BETWEEN 9001 AND 9003;
DELETE FROM ins_procedure WHERE inc_slno BETWEEN 9001 AND 9003;
DELETE FROM ins_request WHERE inc_slno BETWEEN 9001 AND 9003;

-- 9001: every field set, both files, two procedures, seven queries over two days.
INSERT INTO ins_request VALUES
 (9001, 'PT9001', 'Asha Rao', 'Dr. Menon', 'L', 'OP', 'Star Health', 'MediAssist', 'Gold Plan', 'I',
  'POL-77', 'Cardiology', '2026-11-01', 'Scheme A', '2026/claim form.pdf', 'approved.pdf', 'I'),
-- 9002: optional fields and both files NULL, no queries.
 (9002, 'PT9002', 'Ravi Nair', 'Dr. Iyer', 'H', NULL, NULL, NULL, NULL, 'G',
  NULL, NULL, NULL, NULL, NULL, NULL, NULL),
-- 9003: exactly six queries.
 (9003, 'PT9003', 'Mina Das', 'Dr. Rao', 'L', 'IP', NULL, NULL, NULL, 'I',
  NULL, NULL, NULL, NULL, NULL, NULL, NULL);

INSERT INTO ins_procedure (inc_slno, pd_code, cpt_code, pdc_alias, pcc_desc, pdc_desc, prn_qty, scn_oprate, scn_discountper, status, ins_approvalcode, ins_appdate, ins_remarks) VALUES
 (9001, 20, 'CPT-B', 'P-20', 'Lab', 'Blood test', 2, 100, 10, 'Pending', NULL, NULL, NULL),
 (9001, 10, 'CPT-A', 'P-10', 'Surgery', 'Angioplasty', 1, 1234.5, 0, 'Approved', 'AP-1', '2026-11-02', 'Done');

INSERT INTO ins_query (inc_slno, type, iqc_querytype, iqc_queryaskto, usc_name, query, filepath, qdatetime) VALUES
 (9001, 'ASK', 'E', '', 'Ins Desk', 'Send the summary', 'ask1.pdf', '2026-11-02 09:05:00'),
 (9001, 'REP', 'I', 'D', 'Dr. Menon', 'Summary sent', NULL, '2026-11-02 10:00:00'),
 (9001, 'REP', 'E', 'N', 'Nurse Mary', 'Vitals sent', NULL, '2026-11-02 15:30:00'),
 (9001, 'REP', 'I', '', 'Ins Desk', 'Noted', NULL, '2026-11-03 08:00:00'),
 (9001, 'EXTSUBMIT', 'E', '', 'Portal', 'Submitted to insurer', 'ext.pdf', '2026-11-03 09:00:00'),
 (9001, 'EXTSUBMIT', 'I', '', 'Portal', 'Kept internal', NULL, '2026-11-03 10:00:00'),
 (9001, 'ASK', 'I', '', 'Ins Desk', 'Any update?', NULL, '2026-11-03 11:00:00');

INSERT INTO ins_query (inc_slno, type, usc_name, query, qdatetime)
SELECT 9003, 'ASK', 'Ins Desk', 'Query ' || n, timestamp '2026-11-05 09:00:00' + n * interval '1 minute'
FROM generate_series(1, 6) AS n;
