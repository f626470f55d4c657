-- 插件的数据库：表结构与初始代码。DBHelper 在数据库文件不存在时执行本文件建库。
CREATE TABLE code_info (
    code TEXT NOT NULL,
    name TEXT NOT NULL,
    parent_code TEXT NOT NULL DEFAULT '0',
    tag TEXT NOT NULL,
    enabled TEXT NOT NULL DEFAULT 'true'
);

CREATE TABLE word_info (
    type TEXT PRIMARY KEY,
    password TEXT,
    locked TEXT,
    filename TEXT
);

CREATE TABLE pesonnel_info (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    ranking INTEGER,
    name_simplified TEXT, name_phoneticize TEXT, nation TEXT, sex TEXT, birthday TEXT,
    credentials_type TEXT, credentials_code TEXT, industry TEXT, technical_title TEXT,
    technical_title_date TEXT, administrative_duties TEXT, diploma TEXT,
    is_doctoral_supervisor TEXT, postdoctoral TEXT, fax_number TEXT, final_degree TEXT,
    award_date TEXT, award_area TEXT, award_school TEXT, office_phone TEXT, home_phone TEXT,
    mobile_phone TEXT, email TEXT, personal_webpage TEXT, work_unit TEXT, work_unit_name TEXT,
    department TEXT, address TEXT, postal_code TEXT, language1 TEXT, language2 TEXT,
    degree1 TEXT, degree2 TEXT, code1 TEXT, code2 TEXT, code3 TEXT, divide TEXT, task_time TEXT,
    parttime_job TEXT, introduction TEXT,
    personnel_type TEXT,
    doc_type TEXT
);

CREATE TABLE proj_basicinfo (
    subject_no TEXT, subject_name TEXT, filing_date TEXT, candidate TEXT,
    disc_name TEXT, disc_code TEXT, related_disc TEXT, related_disc_code TEXT,
    topic TEXT, group_popu TEXT, under_35 TEXT, study_type TEXT, apply_fund NUMERIC,
    else_subsidy TEXT, start_date TEXT, end_date TEXT, abstract TEXT,
    doc_type TEXT
);

CREATE TABLE treatise_info (
    no TEXT, treatise_name TEXT, publish_date TEXT, author TEXT, ranking TEXT,
    is_address_author TEXT, publisher TEXT,
    doc_type TEXT
);

INSERT INTO word_info (type, password, locked, filename) VALUES
    ('21', '', '0', '申请书.xml'),
    ('23', '', '0', '推荐书.xml');

INSERT INTO code_info (code, name, parent_code, tag) VALUES
    ('01', '汉族', '0', 'nation'),
    ('02', '蒙古族', '0', 'nation'),
    ('03', '回族', '0', 'nation'),
    ('04', '藏族', '0', 'nation'),
    ('1', '男', '0', 'sex'),
    ('2', '女', '0', 'sex'),
    ('1', '居民身份证', '0', 'credentialsType'),
    ('2', '护照', '0', 'credentialsType'),
    ('3', '军官证', '0', 'credentialsType'),
    ('011', '研究员', '0', 'technicalTitle'),
    ('012', '副研究员', '0', 'technicalTitle'),
    ('013', '助理研究员', '0', 'technicalTitle'),
    ('274', '教授', '0', 'technicalTitle'),
    ('275', '副教授', '0', 'technicalTitle'),
    ('276', '讲师', '0', 'technicalTitle'),
    ('11', '研究生', '0', 'degreeOfEducation'),
    ('21', '大学本科', '0', 'degreeOfEducation'),
    ('31', '大学专科', '0', 'degreeOfEducation'),
    ('1', '是', '0', 'yesOrNo'),
    ('2', '否', '0', 'yesOrNo'),
    ('1', '在站博士后', '0', 'postdoctor'),
    ('2', '出站博士后', '0', 'postdoctor'),
    ('3', '非博士后', '0', 'postdoctor'),
    ('2', '博士', '0', 'degree'),
    ('3', '硕士', '0', 'degree'),
    ('4', '学士', '0', 'degree'),
    ('1', '精通', '0', 'degree1'),
    ('2', '熟练', '0', 'degree1'),
    ('3', '一般', '0', 'degree1'),
    ('156', '中国', '0', 'country3'),
    ('840', '美国', '0', 'country3'),
    ('826', '英国', '0', 'country3'),
    ('1', '基础研究', '0', 'studyType'),
    ('2', '应用研究', '0', 'studyType'),
    ('3', '试验发展', '0', 'studyType'),
    ('10001', '北京大学', '0', 'recUnit2'),
    ('10003', '清华大学', '0', 'recUnit2'),
    ('10246', '复旦大学', '0', 'recUnit2'),
    ('110', '数学', '0', 'subject'),
    ('11014', '代数学', '110', 'subject'),
    ('11017', '几何学', '110', 'subject'),
    ('140', '物理学', '0', 'subject'),
    ('14020', '声学', '140', 'subject'),
    ('14040', '光学', '140', 'subject');
