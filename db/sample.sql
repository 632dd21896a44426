-- Sample data for NorriFen, loaded by scripts/services.sh after schema.sql.

INSERT INTO sys_user (user_id, user_password) VALUES
    ('ADMIN', '1234'),
    ('USER1', 'abcd');

INSERT INTO cs_score_range (level, min_score, max_score, user_id, update_time) VALUES
    ('A', 90, 100, 'ADMIN', '2025-01-10 09:00'),
    ('B', 75,  89, 'ADMIN', '2025-01-10 09:00'),
    ('C', 60,  74, 'ADMIN', '2025-01-10 09:00'),
    ('D',  0,  59, 'ADMIN', '2025-01-10 09:00');

INSERT INTO cs_score_edu (ed_code, ed_name, start_score, base_salary, user_id, update_time) VALUES
    ('01', 'ปวช.',      10, 11000.00, 'ADMIN', '2025-01-10 09:00'),
    ('02', 'ปวส.',      20, 13500.00, 'ADMIN', '2025-01-10 09:00'),
    ('03', 'ปริญญาตรี', 30, 18000.00, 'ADMIN', '2025-01-10 09:00'),
    ('04', 'ปริญญาโท',  40, 25000.50, 'ADMIN', '2025-01-10 09:00');

INSERT INTO cs_score_up (grade, score_up, user_id, update_time) VALUES
    ('A', 5, 'ADMIN', '2025-01-10 09:00'),
    ('B', 4, 'ADMIN', '2025-01-10 09:00'),
    ('C', 3, 'ADMIN', '2025-01-10 09:00'),
    ('D', 1, 'ADMIN', '2025-01-10 09:00');

-- GL data: for each kind, pay date (2025-01-25, 2025-02-25) and branch ('0', '1') the same five
-- department rows (GCODE 1000, 2000 twice, 2001, 3000). Each amount is the base amount below
-- times the kind's factor (SALARY 1, BONUS 2, RETIREMENT 3, JAPAN 4, BONUS_JAPAN 5,
-- RETIREMENT_NEW 6) times the date's factor (January 1, February 2); branch '1' adds 100.00 to
-- TOTAL_INC. So GL_DATA_SALARY('2025-01-25', '0') returns exactly the base amounts.
INSERT INTO gl_data (kind, pay_date, branch, gcode, gname, ot_inc, ot_plus_inc, total_inc, fund, sso, covid)
SELECT k.kind, d.pay_date, b.branch, g.gcode, g.gname,
       g.ot_inc * k.factor * d.factor,
       g.ot_plus_inc * k.factor * d.factor,
       g.total_inc * k.factor * d.factor + b.extra,
       g.fund * k.factor * d.factor,
       g.sso * k.factor * d.factor,
       g.covid * k.factor * d.factor
  FROM (VALUES ('SALARY', 1), ('BONUS', 2), ('RETIREMENT', 3),
               ('JAPAN', 4), ('BONUS_JAPAN', 5), ('RETIREMENT_NEW', 6)) AS k(kind, factor)
 CROSS JOIN (VALUES (DATE '2025-01-25', 1), (DATE '2025-02-25', 2)) AS d(pay_date, factor)
 CROSS JOIN (VALUES ('0', 0.00), ('1', 100.00)) AS b(branch, extra)
 CROSS JOIN (VALUES
        (1, '1000', 'ฝ่ายบริหาร',  1500.00, 500.00, 45000.00, 1350.00, 750.00, 100.00),
        (2, '2000', 'ฝ่ายธุรกิจ',    2000.00, 750.00, 38000.00, 1140.00, 750.00,   0.00),
        (3, '2000', 'ฝ่ายธุรกิจ',    1250.50,   0.00, 26500.00,  795.00, 750.00,   0.00),
        (4, '2001', 'ฝ่ายธุรกิจ',     800.00, 200.00, 30000.00,  900.00, 750.00,  50.00),
        (5, '3000', 'ฝ่ายโรงงาน',   3200.00,1000.00, 52000.00, 1560.00, 750.00,   0.00)
      ) AS g(seq, gcode, gname, ot_inc, ot_plus_inc, total_inc, fund, sso, covid)
 ORDER BY k.factor, d.pay_date, b.branch, g.seq;
