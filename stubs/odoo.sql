-- Stand-in for Odoo's PostgreSQL database: only the tables and columns that the program's Odoo query reads.
CREATE TABLE hr_department (id integer PRIMARY KEY, name varchar);
CREATE TABLE res_users (id integer PRIMARY KEY, login varchar, create_date timestamp, write_date timestamp);
CREATE TABLE hr_employee (id integer PRIMARY KEY, name varchar, user_id integer REFERENCES res_users, department_id integer REFERENCES hr_department, active boolean);
INSERT INTO hr_department VALUES (1, '業務部'), (2, '管理部');
INSERT INTO res_users VALUES
  (1, 'amy', '2018-01-02 09:00', '2018-11-01 08:30'),
  (2, 'bob', '2018-02-03 09:00', '2018-11-02 08:30'),
  (3, 'carol', '2018-03-04 09:00', '2018-11-03 08:30'),
  (4, 'dave', '2018-04-05 09:00', '2018-11-04 08:30');
INSERT INTO hr_employee VALUES
  (1, '王小美', 1, 1, true),
  (2, '李大同', 2, 1, true),
  (3, '陳雅文', 3, 2, true),
  (4, '林志明', 4, 2, false),
  (5, '張無名', NULL, 2, true);
