-- NorriFen database for PostgreSQL 15, in its plainest working form.
-- The program speaks T-SQL to the SQL Server stand-in (stubs/SqlServer), which hands every
-- statement on to PostgreSQL: [NAME] becomes "name", and a stored-procedure call becomes a call of
-- the function of that name with named arguments (@P_LEVEL => p_level). So every name here is
-- plain lower case, and result columns go back to the program in upper case (LEVEL, GCODE ...).
-- Procedures that change rows return the number of rows they changed; the stand-in reports it
-- as the procedure's row count, which SqlDataAdapter.Update checks.

-- Login users (LoginForm).
CREATE TABLE sys_user (
    user_id       varchar(50) PRIMARY KEY,
    user_password varchar(50) NOT NULL
);

-- PRD10: score range per level, start score and base salary per education, score increase per grade.
CREATE TABLE cs_score_range (
    level       varchar(50) PRIMARY KEY,
    min_score   integer NOT NULL,
    max_score   integer NOT NULL,
    user_id     varchar(50),
    update_time timestamp NOT NULL DEFAULT localtimestamp
);

CREATE TABLE cs_score_edu (
    ed_code     varchar(50) PRIMARY KEY,
    ed_name     varchar(250) NOT NULL,
    start_score integer NOT NULL,
    base_salary numeric(12,2) NOT NULL,
    user_id     varchar(50),
    update_time timestamp NOT NULL DEFAULT localtimestamp
);

CREATE TABLE cs_score_up (
    grade       varchar(50) PRIMARY KEY,
    score_up    integer NOT NULL,
    user_id     varchar(50),
    update_time timestamp NOT NULL DEFAULT localtimestamp
);

CREATE FUNCTION prd10_level_insert(p_user_id varchar, p_level varchar, p_min_score integer, p_max_score integer)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE n integer;
BEGIN
    INSERT INTO cs_score_range (level, min_score, max_score, user_id, update_time)
    VALUES (p_level, p_min_score, p_max_score, p_user_id, localtimestamp);
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$;

CREATE FUNCTION prd10_level_update(p_user_id varchar, p_level varchar, p_ori_level varchar, p_min_score integer, p_max_score integer)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE n integer;
BEGIN
    UPDATE cs_score_range
       SET level = p_level, min_score = p_min_score, max_score = p_max_score,
           user_id = p_user_id, update_time = localtimestamp
     WHERE level = p_ori_level;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$;

CREATE FUNCTION prd10_level_delete(p_user_id varchar, p_level varchar)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE n integer;
BEGIN
    DELETE FROM cs_score_range WHERE level = p_level;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$;

CREATE FUNCTION prd10_start_insert(p_user_id varchar, p_ed_code varchar, p_ed_name varchar, p_start_score integer, p_base_salary numeric)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE n integer;
BEGIN
    INSERT INTO cs_score_edu (ed_code, ed_name, start_score, base_salary, user_id, update_time)
    VALUES (p_ed_code, p_ed_name, p_start_score, p_base_salary, p_user_id, localtimestamp);
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$;

CREATE FUNCTION prd10_start_update(p_user_id varchar, p_ed_code varchar, p_ori_ed_code varchar, p_ed_name varchar, p_start_score integer, p_base_salary numeric)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE n integer;
BEGIN
    UPDATE cs_score_edu
       SET ed_code = p_ed_code, ed_name = p_ed_name, start_score = p_start_score,
           base_salary = p_base_salary, user_id = p_user_id, update_time = localtimestamp
     WHERE ed_code = p_ori_ed_code;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$;

CREATE FUNCTION prd10_start_delete(p_user_id varchar, p_ed_code varchar)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE n integer;
BEGIN
    DELETE FROM cs_score_edu WHERE ed_code = p_ed_code;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$;

CREATE FUNCTION prd10_point_insert(p_user_id varchar, p_grade varchar, p_score_up integer)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE n integer;
BEGIN
    INSERT INTO cs_score_up (grade, score_up, user_id, update_time)
    VALUES (p_grade, p_score_up, p_user_id, localtimestamp);
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$;

CREATE FUNCTION prd10_point_update(p_user_id varchar, p_grade varchar, p_ori_grade varchar, p_score_up integer)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE n integer;
BEGIN
    UPDATE cs_score_up
       SET grade = p_grade, score_up = p_score_up, user_id = p_user_id, update_time = localtimestamp
     WHERE grade = p_ori_grade;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$;

CREATE FUNCTION prd10_point_delete(p_user_id varchar, p_grade varchar)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE n integer;
BEGIN
    DELETE FROM cs_score_up WHERE grade = p_grade;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$;

-- GLDATA: general-ledger amounts per pay date, branch and department (GCODE), one table for all
-- six kinds. KIND is SALARY, BONUS, RETIREMENT, JAPAN, BONUS_JAPAN or RETIREMENT_NEW, one per
-- GL_DATA_* procedure.
CREATE TABLE gl_data (
    id          serial PRIMARY KEY,
    kind        varchar(20) NOT NULL,
    pay_date    date NOT NULL,
    branch      varchar(10) NOT NULL,
    gcode       varchar(10) NOT NULL,
    gname       varchar(100) NOT NULL,
    ot_inc      numeric(14,2),
    ot_plus_inc numeric(14,2),
    total_inc   numeric(14,2),
    fund        numeric(14,2),
    sso         numeric(14,2),
    covid       numeric(14,2)
);

-- The row every GL_DATA_* procedure returns.
CREATE TYPE gl_data_row AS (
    branch      varchar(10),
    gcode       varchar(10),
    gname       varchar(100),
    ot_inc      numeric(14,2),
    ot_plus_inc numeric(14,2),
    total_inc   numeric(14,2),
    fund        numeric(14,2),
    sso         numeric(14,2),
    covid       numeric(14,2)
);

CREATE FUNCTION gl_data_of(p_kind varchar, p_pay_date date, p_branch varchar)
RETURNS SETOF gl_data_row LANGUAGE sql STABLE AS $$
    SELECT branch, gcode, gname, ot_inc, ot_plus_inc, total_inc, fund, sso, covid
      FROM gl_data
     WHERE kind = p_kind AND pay_date = p_pay_date AND branch = p_branch
     ORDER BY gcode, id
$$;

CREATE FUNCTION gl_data_salary(pay_date date, branch varchar)
RETURNS SETOF gl_data_row LANGUAGE sql STABLE AS $$
    SELECT * FROM gl_data_of('SALARY', gl_data_salary.pay_date, gl_data_salary.branch)
$$;

CREATE FUNCTION gl_data_japan(pay_date date, branch varchar)
RETURNS SETOF gl_data_row LANGUAGE sql STABLE AS $$
    SELECT * FROM gl_data_of('JAPAN', gl_data_japan.pay_date, gl_data_japan.branch)
$$;

CREATE FUNCTION gl_data_bonus(date_from date, branch varchar)
RETURNS SETOF gl_data_row LANGUAGE sql STABLE AS $$
    SELECT * FROM gl_data_of('BONUS', gl_data_bonus.date_from, gl_data_bonus.branch)
$$;

CREATE FUNCTION gl_data_retirement(date_from date, branch varchar)
RETURNS SETOF gl_data_row LANGUAGE sql STABLE AS $$
    SELECT * FROM gl_data_of('RETIREMENT', gl_data_retirement.date_from, gl_data_retirement.branch)
$$;

CREATE FUNCTION gl_data_bonus_japan(date_from date, branch varchar)
RETURNS SETOF gl_data_row LANGUAGE sql STABLE AS $$
    SELECT * FROM gl_data_of('BONUS_JAPAN', gl_data_bonus_japan.date_from, gl_data_bonus_japan.branch)
$$;

CREATE FUNCTION gl_data_retirement_new(date_from date, branch varchar)
RETURNS SETOF gl_data_row LANGUAGE sql STABLE AS $$
    SELECT * FROM gl_data_of('RETIREMENT_NEW', gl_data_retirement_new.date_from, gl_data_retirement_new.branch)
$$;

-- Yearly retirement processing: each run is recorded with its year and user. YEAR arrives as
-- text; an empty or non-numeric year fails on the conversion to integer with PostgreSQL's error.
CREATE TABLE retirement_log (
    id        serial PRIMARY KEY,
    year      integer NOT NULL,
    user_id   varchar(50),
    exec_time timestamp NOT NULL DEFAULT localtimestamp
);

CREATE FUNCTION retirement_exec(year integer, user_id varchar)
RETURNS void LANGUAGE sql AS $$
    INSERT INTO retirement_log (year, user_id, exec_time)
    VALUES (retirement_exec.year, retirement_exec.user_id, localtimestamp)
$$;
