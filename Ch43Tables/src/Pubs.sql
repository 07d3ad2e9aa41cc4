-- Pubs database: the authors, titles and titleauthor tables that Authors and Titles reads,
-- with invented rows.
CREATE TABLE authors (
    au_id VARCHAR(11) NOT NULL PRIMARY KEY,
    au_lname VARCHAR(40) NOT NULL,
    au_fname VARCHAR(20) NOT NULL,
    phone VARCHAR(12) NULL,
    address VARCHAR(40) NULL,
    city VARCHAR(20) NULL,
    state VARCHAR(2) NULL,
    zip VARCHAR(5) NULL,
    contract BIT NOT NULL
);

CREATE TABLE titles (
    title_id VARCHAR(6) NOT NULL PRIMARY KEY,
    title VARCHAR(80) NOT NULL,
    type VARCHAR(12) NULL,
    pub_id VARCHAR(4) NULL,
    price MONEY NULL,
    advance MONEY NULL,
    royalty INT NULL,
    ytd_sales INT NULL,
    notes VARCHAR(200) NULL,
    pubdate DATETIME NULL
);

CREATE TABLE titleauthor (
    au_id VARCHAR(11) NOT NULL,
    title_id VARCHAR(6) NOT NULL,
    au_ord TINYINT NULL,
    royaltyper INT NULL,
    PRIMARY KEY (au_id, title_id)
);

INSERT INTO authors VALUES ('101-11-0001', 'Pemberton', 'Clara', '555-0101', '12 Elm Row', 'Fairview', 'OR', '97024', 1);
INSERT INTO authors VALUES ('101-11-0002', 'Nakamura', 'Ken', '555-0102', '48 Cedar Ave', 'Lakeside', 'WA', '98045', 1);
INSERT INTO authors VALUES ('101-11-0003', 'Oduya', 'Grace', '555-0103', '7 Mill Lane', 'Brookton', 'ID', '83301', 0);
INSERT INTO authors VALUES ('101-11-0004', 'Lindqvist', 'Erik', '555-0104', '230 Shore Dr', 'Port Haven', 'OR', '97365', 1);

INSERT INTO titles VALUES ('TK1001', 'Gardening on a Windy Hill', 'home', '0101', 18.95, 2500.00, 10, 1200, 'Plants and plans for exposed ground.', '2024-03-15');
INSERT INTO titles VALUES ('TK1002', 'The Quiet Ledger', 'business', '0101', 24.50, 4000.00, 12, 860, 'Bookkeeping for very small firms.', '2023-09-01');
INSERT INTO titles VALUES ('TK1003', 'Tides and Timetables', 'travel', '0102', 15.00, 1500.00, 10, 2310, 'Walking the coast between the tides.', '2025-05-20');

INSERT INTO titleauthor VALUES ('101-11-0001', 'TK1001', 1, 100);
INSERT INTO titleauthor VALUES ('101-11-0001', 'TK1002', 1, 60);
INSERT INTO titleauthor VALUES ('101-11-0002', 'TK1002', 2, 40);
INSERT INTO titleauthor VALUES ('101-11-0004', 'TK1003', 1, 100);
