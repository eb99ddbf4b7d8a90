-- The site database's tables and stored procedures that the service and the site call, written
-- for PostgreSQL. The SQL Server stand-in (stubs/SqlServer) calls each procedure as a function and
-- hands on its rows, or its result as the call's row count. Columns come from ValtaLor's models.

CREATE TABLE IF NOT EXISTS ws_booklist (
    id serial PRIMARY KEY,
    booktitle varchar(100),
    bookhits bigint NOT NULL DEFAULT 0,
    bookmhits bigint NOT NULL DEFAULT 0,
    bookzhits integer NOT NULL DEFAULT 0,
    bookdhits integer NOT NULL DEFAULT 0,
    bookrecom bigint NOT NULL DEFAULT 0,
    bookmrecom bigint NOT NULL DEFAULT 0,
    bookzrecom integer NOT NULL DEFAULT 0,
    bookdrecom integer NOT NULL DEFAULT 0,
    monthhitstime timestamp NOT NULL DEFAULT now(),
    weekdayhitstime timestamp NOT NULL DEFAULT now(),
    dayhitstime timestamp NOT NULL DEFAULT now(),
    monthrecomtime timestamp NOT NULL DEFAULT now(),
    weekrecomtime timestamp NOT NULL DEFAULT now(),
    dayrecomtime timestamp NOT NULL DEFAULT now()
);

-- Each book's month hits and recommendations, one row a book each time the report is saved.
CREATE TABLE IF NOT EXISTS ws_booklist_report (
    bookid integer NOT NULL,
    booktitle varchar(100),
    bookmhits bigint NOT NULL,
    bookmrecom bigint NOT NULL,
    reporttime timestamp NOT NULL DEFAULT now()
);

CREATE TABLE IF NOT EXISTS ws_userticket (
    uid bigint PRIMARY KEY,
    ticketnum integer NOT NULL DEFAULT 0,
    tickettodaynum integer NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS ws_userbookbuy (
    id bigserial PRIMARY KEY,
    userid bigint NOT NULL,
    bookid integer,
    booktitle varchar(100),
    booktextid bigint,
    booktexttitle varchar(100),
    booktextbuymoney integer NOT NULL,
    booktextbuytime timestamp NOT NULL DEFAULT now()
);

CREATE TABLE IF NOT EXISTS ws_essayattachments (
    id bigserial PRIMARY KEY,
    userid bigint NOT NULL,
    essayid bigint NOT NULL,
    filetemp boolean NOT NULL DEFAULT false,
    filepath varchar(255),
    filename varchar(100),
    filetype varchar(20),
    fileoldname varchar(255),
    filesize integer NOT NULL DEFAULT 0,
    filetime timestamp NOT NULL DEFAULT now()
);

CREATE OR REPLACE FUNCTION Ws_Web_BookList_ReportSum() RETURNS integer AS $$
DECLARE n integer;
BEGIN
    INSERT INTO ws_booklist_report (bookid, booktitle, bookmhits, bookmrecom)
        SELECT id, booktitle, bookmhits, bookmrecom FROM ws_booklist;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$ LANGUAGE plpgsql;

-- Day counts every day; week and month counts once their period has turned over.
CREATE OR REPLACE FUNCTION Ws_Web_BookList_ClearHitsAndRecom() RETURNS integer AS $$
DECLARE n integer;
BEGIN
    UPDATE ws_booklist SET bookzhits = 0, weekdayhitstime = now()
        WHERE weekdayhitstime < date_trunc('week', now());
    UPDATE ws_booklist SET bookzrecom = 0, weekrecomtime = now()
        WHERE weekrecomtime < date_trunc('week', now());
    UPDATE ws_booklist SET bookmhits = 0, monthhitstime = now()
        WHERE monthhitstime < date_trunc('month', now());
    UPDATE ws_booklist SET bookmrecom = 0, monthrecomtime = now()
        WHERE monthrecomtime < date_trunc('month', now());
    UPDATE ws_booklist SET bookdhits = 0, bookdrecom = 0, dayhitstime = now(), dayrecomtime = now();
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$ LANGUAGE plpgsql;

CREATE OR REPLACE FUNCTION Ws_Web_UserTicket_Clear() RETURNS integer AS $$
DECLARE n integer;
BEGIN
    UPDATE ws_userticket SET ticketnum = 0;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$ LANGUAGE plpgsql;

-- One ticket to each user whose buys of last month reached upmoney; returns how many got one.
CREATE OR REPLACE FUNCTION Ws_Web_UserTicket_Update(upmoney integer) RETURNS integer AS $$
DECLARE n integer;
BEGIN
    INSERT INTO ws_userticket (uid, ticketnum)
        SELECT userid, 1 FROM ws_userbookbuy
        WHERE booktextbuytime >= date_trunc('month', now()) - interval '1 month'
          AND booktextbuytime < date_trunc('month', now())
        GROUP BY userid HAVING sum(booktextbuymoney) >= upmoney
    ON CONFLICT (uid) DO UPDATE SET ticketnum = ws_userticket.ticketnum + 1;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$ LANGUAGE plpgsql;

-- One essay's attachments, all their columns.
CREATE OR REPLACE FUNCTION Ws_Web_EssayAttachments_SelectByChapterAll(ids bigint) RETURNS SETOF ws_essayattachments AS $$
    SELECT * FROM ws_essayattachments WHERE essayid = ids ORDER BY id;
$$ LANGUAGE sql;
