-- Schema of the data file fsched.mdb, which is a SQLite file here (see stubs/OleDb).
-- Columns are text as Jet's Text fields are, except the counters and codes the program
-- numbers (f_id, f_카테고리순서 and the codes that point at another table's f_id).
-- The build writes a fresh fsched.mdb beside FreeScheduler.exe from this file.
-- The rows below are what the program needs to start: one settings row in each settings
-- table (at data version 20200524, so no upgrade runs), the default categories, the column
-- layouts and the address-book captions.

CREATE TABLE T_Option (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_db수정일 TEXT,
    f_프로그램버전 TEXT,
    f_프로그램종료일자 TEXT,
    f_스케줄러이름 TEXT,
    f_비번 TEXT,
    f_트레이비번 TEXT,
    f_트레이종료 TEXT,
    f_필터유무 TEXT,
    f_백업일자 TEXT,
    f_백업폴더 TEXT,
    f_HolidaySelect TEXT,
    f_네트워크자료갱신여부 TEXT,
    f_네트워크자료저장날짜시간 TEXT,
    f_마지막일정배경색 TEXT,
    f_높은우선순위배경색 TEXT,
    f_완료시글자색 TEXT,
    f_홀수줄배경색 TEXT,
    f_홀수줄배경색여부 TEXT,
    f_알람기본소리 TEXT,
    f_특기알람기본소리 TEXT,
    f_알람울림모드 TEXT,
    f_일정내용한줄 TEXT,
    f_일정정렬 TEXT,
    f_일정란표시순서 TEXT,
    f_일간달력주번표시 TEXT,
    f_추진내용한줄 TEXT,
    f_추진정렬 TEXT,
    f_추진란표시순서 TEXT,
    f_완료추진숨김 TEXT,
    f_완료추진숨김일 TEXT,
    f_주간보기일토 TEXT,
    f_주간일정내용한줄 TEXT,
    f_주간시간표시 TEXT,
    f_주간달력주번표시 TEXT,
    f_월간일정내용한줄 TEXT,
    f_월간시간표시 TEXT,
    f_일추하루종일 TEXT,
    f_일추글자굵게 TEXT,
    f_일추글자색 TEXT,
    f_일추이전예고일 TEXT,
    f_일추이후예고일 TEXT,
    f_일추알람 TEXT,
    f_일추카테고리 TEXT,
    f_일정기본내용 TEXT,
    f_추진기본내용 TEXT,
    f_특기기본글자색 TEXT,
    f_추진기본글자색 TEXT,
    f_카테고리증가값 TEXT
);
CREATE TABLE T_Option2 (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_주월평일배경색 TEXT,
    f_주월오늘배경색 TEXT,
    f_주월일요일배경색 TEXT,
    f_월간다른달배경색 TEXT,
    f_특기배경색 TEXT,
    f_일정배경색 TEXT,
    f_추진배경색 TEXT,
    f_일메모배경색 TEXT,
    f_월메모배경색 TEXT,
    f_일메모이름 TEXT,
    f_월메모이름 TEXT,
    f_메모열람확인 TEXT,
    f_명함열람확인 TEXT,
    f_경구순서 TEXT,
    f_ftp주소 TEXT,
    f_ftp사용자id TEXT,
    f_ftp비번 TEXT,
    f_ftp저장폴더 TEXT,
    f_ftp포트 TEXT,
    f_ftp연결모드 TEXT
);
CREATE TABLE T_JusoOption (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_주소라벨기본설정 TEXT,
    f_라벨셋1 TEXT,
    f_라벨셋2 TEXT,
    f_라벨셋3 TEXT,
    f_라벨셋4 TEXT,
    f_라벨셋5인덱스 TEXT,
    f_메모인증여부 TEXT,
    f_메모자동줄바꿈 TEXT,
    f_메모코드증가번호 TEXT,
    f_사진드라이브 TEXT,
    f_주소란표시순서 TEXT,
    f_주소록홀수줄배경색 TEXT,
    f_주소록홀수줄배경색여부 TEXT
);
CREATE TABLE T_Task (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_년월일 TEXT,
    f_시분초 TEXT,
    f_일정내용 TEXT,
    f_카테고리 TEXT,
    f_연결문자 TEXT,
    f_완료 TEXT,
    f_이전예고일 TEXT,
    f_이후예고일 TEXT,
    f_글자굵게 TEXT,
    f_글자색 TEXT,
    f_글자색여부 TEXT,
    f_알람유무 TEXT,
    f_링크유무 TEXT,
    f_종료시간 TEXT,
    f_하루종일 TEXT,
    f_우선순위 TEXT,
    f_입력일시 TEXT,
    f_삭제여부 TEXT DEFAULT '0',
    f_인명참여여부 TEXT
);
CREATE TABLE T_TodoTask (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_추진내용 TEXT,
    f_카테고리 TEXT,
    f_시작일시 TEXT,
    f_예정일시 TEXT,
    f_완료일시 TEXT,
    f_입력일시 TEXT,
    f_글자굵게 TEXT,
    f_글자색 TEXT,
    f_글자색여부 TEXT,
    f_우선순위 TEXT,
    f_상태 TEXT,
    f_완료 TEXT,
    f_링크유무 TEXT,
    f_삭제여부 TEXT DEFAULT '0'
);
CREATE TABLE T_Holiday (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_년월일 TEXT,
    f_시분초 TEXT,
    f_특기내용 TEXT,
    f_음력 TEXT,
    f_반복 TEXT,
    f_주순서 TEXT,
    f_요일 TEXT,
    f_카테고리 TEXT,
    f_이전예고일 TEXT,
    f_이후예고일 TEXT,
    f_특기연결1 TEXT,
    f_특기연결2 TEXT,
    f_주년표시 TEXT,
    f_알람구분 TEXT,
    f_글자색 TEXT,
    f_글자굵게 TEXT,
    f_글자색여부 TEXT,
    f_알람예고일 TEXT,
    f_삭제여부 TEXT DEFAULT '0'
);
CREATE TABLE T_Daymemo (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_년월일 TEXT,
    f_일메모 TEXT,
    f_입력일시 TEXT,
    f_삭제여부 TEXT DEFAULT '0'
);
CREATE TABLE T_Monthmemo (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_년월 TEXT,
    f_월메모 TEXT,
    f_입력일시 TEXT,
    f_삭제여부 TEXT DEFAULT '0'
);
CREATE TABLE T_Juso (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_그룹 TEXT,
    f_성명 TEXT,
    f_직책 TEXT,
    f_회사명 TEXT,
    f_부서 TEXT,
    f_회사전화 TEXT,
    f_자택전화 TEXT,
    f_휴대폰 TEXT,
    f_팩스 TEXT,
    f_홈페이지 TEXT,
    f_이메일 TEXT,
    f_생일 TEXT,
    f_기념일 TEXT,
    f_회사우편 TEXT,
    f_회사주소1 TEXT,
    f_회사주소2 TEXT,
    f_자택우편 TEXT,
    f_자택주소1 TEXT,
    f_자택주소2 TEXT,
    f_사용자1 TEXT,
    f_사용자2 TEXT,
    f_사용자3 TEXT,
    f_사용자4 TEXT,
    f_사용자5 TEXT,
    f_사용자6 TEXT,
    f_생일음력 TEXT,
    f_기념일음력 TEXT,
    f_라벨인쇄회사 TEXT,
    f_라벨인쇄존칭 TEXT,
    f_메모 TEXT,
    f_사진주소 TEXT,
    f_입력일 TEXT,
    f_수정일 TEXT,
    f_주소전환회사 TEXT,
    f_특기연결1 TEXT,
    f_특기연결2 TEXT,
    f_삭제여부 TEXT DEFAULT '0'
);
CREATE TABLE T_JusoName (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_구분 TEXT,
    f_그룹 TEXT,
    f_성명 TEXT,
    f_직책 TEXT,
    f_회사명 TEXT,
    f_부서 TEXT,
    f_회사전화 TEXT,
    f_자택전화 TEXT,
    f_휴대폰 TEXT,
    f_팩스 TEXT,
    f_홈페이지 TEXT,
    f_이메일 TEXT,
    f_생일 TEXT,
    f_기념일 TEXT,
    f_회사우편 TEXT,
    f_회사주소 TEXT,
    f_자택우편 TEXT,
    f_자택주소 TEXT,
    f_라벨인쇄 TEXT,
    f_사용자1 TEXT,
    f_사용자2 TEXT,
    f_사용자3 TEXT,
    f_사용자4 TEXT,
    f_사용자5 TEXT,
    f_사용자6 TEXT,
    f_메모 TEXT,
    f_테두리옵션 TEXT
);
CREATE TABLE T_Categori (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_소속 TEXT,
    f_코드 TEXT,
    f_이름 TEXT,
    f_필터 TEXT,
    f_카테고리색 TEXT,
    f_카테고리글자색 TEXT,
    f_카테고리순서 INTEGER
);
CREATE TABLE T_Columnwv (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_name TEXT,
    f_col1w TEXT,
    f_col2w TEXT,
    f_col3w TEXT,
    f_col4w TEXT,
    f_col5w TEXT,
    f_col6w TEXT,
    f_col7w TEXT,
    f_col8w TEXT,
    f_col9w TEXT,
    f_col10w TEXT,
    f_col11w TEXT,
    f_col12w TEXT,
    f_col13w TEXT,
    f_col1v TEXT,
    f_col2v TEXT,
    f_col3v TEXT,
    f_col4v TEXT,
    f_col5v TEXT,
    f_col6v TEXT,
    f_col7v TEXT,
    f_col8v TEXT,
    f_col9v TEXT,
    f_col10v TEXT,
    f_col11v TEXT,
    f_col12v TEXT,
    f_col13v TEXT
);
CREATE TABLE T_Link (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_코드 INTEGER,
    f_링크 TEXT,
    f_순서 TEXT,
    f_구분 TEXT
);
CREATE TABLE T_HalAlarm (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_일정코드 INTEGER,
    f_알람시간 TEXT,
    f_알람몇분전 TEXT,
    f_알람소리 TEXT
);
CREATE TABLE T_Mailalarm (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_순서 TEXT,
    f_사용 TEXT,
    f_내용 TEXT,
    f_일 TEXT,
    f_월 TEXT,
    f_화 TEXT,
    f_수 TEXT,
    f_목 TEXT,
    f_금 TEXT,
    f_토 TEXT,
    f_소리 TEXT,
    f_시분초1 TEXT,
    f_시분초2 TEXT,
    f_시분초3 TEXT,
    f_시분초4 TEXT,
    f_시분초5 TEXT
);
CREATE TABLE T_Mailalarmdelay (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_매일알람코드 INTEGER,
    f_알람시간 TEXT,
    f_설정시간 TEXT
);
CREATE TABLE T_Memo (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_제목 TEXT,
    f_본문 TEXT,
    f_본문텍스트 TEXT,
    f_메모철코드 TEXT,
    f_입력일 TEXT,
    f_수정일 TEXT,
    f_비밀글 TEXT,
    f_삭제여부 TEXT DEFAULT '0'
);
CREATE TABLE T_MemoChul (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_메모철코드 TEXT,
    f_메모철제목 TEXT,
    f_상위메모철 TEXT,
    f_메모철내용 TEXT,
    f_삭제여부 TEXT DEFAULT '0'
);
CREATE TABLE T_TaskJuso (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_일정코드 INTEGER,
    f_주소록코드 INTEGER,
    f_이름 TEXT,
    f_그룹 TEXT,
    f_구분 TEXT
);
CREATE TABLE T_PrintTask (
    f_id INTEGER PRIMARY KEY AUTOINCREMENT,
    f_종류 TEXT,
    f_일자 TEXT,
    f_시간 TEXT,
    f_카테고리 TEXT,
    f_내용 TEXT,
    f_알람 TEXT,
    f_예고일 TEXT,
    f_완료 TEXT,
    f_반복기간 TEXT,
    f_특기내용 TEXT
);

INSERT INTO T_Option (f_db수정일, f_프로그램버전, f_프로그램종료일자, f_스케줄러이름, f_비번, f_트레이비번, f_트레이종료, f_필터유무, f_백업일자, f_백업폴더, f_HolidaySelect, f_네트워크자료갱신여부, f_네트워크자료저장날짜시간, f_마지막일정배경색, f_높은우선순위배경색, f_완료시글자색, f_홀수줄배경색, f_홀수줄배경색여부, f_알람기본소리, f_특기알람기본소리, f_알람울림모드, f_일정내용한줄, f_일정정렬, f_일정란표시순서, f_일간달력주번표시, f_추진내용한줄, f_추진정렬, f_추진란표시순서, f_완료추진숨김, f_완료추진숨김일, f_주간보기일토, f_주간일정내용한줄, f_주간시간표시, f_주간달력주번표시, f_월간일정내용한줄, f_월간시간표시, f_일추하루종일, f_일추글자굵게, f_일추글자색, f_일추이전예고일, f_일추이후예고일, f_일추알람, f_일추카테고리, f_일정기본내용, f_추진기본내용, f_특기기본글자색, f_추진기본글자색, f_카테고리증가값) VALUES ('20200524', '4.7.6', '20200524000000', '', '', '0', '0', '0', '', '', '1', '0', '20200114130101', '-1', '-1', '', '-1572890', '1', '기본파일', '기본파일', '1', '0', '1', '000102030405060708091011', '0', '0', '1', '000102030405060708', '0', '7', '0', '1', '1', '0', '1', '1', '0', '0', '-16777216', '0', '0', '000n', 'i0', '', '', '-16777216', '-16777216', '2');
INSERT INTO T_Option2 (f_주월평일배경색, f_주월오늘배경색, f_주월일요일배경색, f_월간다른달배경색, f_특기배경색, f_일정배경색, f_추진배경색, f_일메모배경색, f_월메모배경색, f_일메모이름, f_월메모이름, f_메모열람확인, f_명함열람확인, f_경구순서, f_ftp주소, f_ftp사용자id, f_ftp비번, f_ftp저장폴더, f_ftp포트, f_ftp연결모드) VALUES ('-1', '-32', '-4104', '-2894893', '-1', '-1', '-1', '-1', '-1', '일메모', '월메모', '0', '0', '1', '', '', '', '', '0', '0');
INSERT INTO T_JusoOption (f_주소라벨기본설정, f_라벨셋1, f_라벨셋2, f_라벨셋3, f_라벨셋4, f_라벨셋5인덱스, f_메모인증여부, f_메모자동줄바꿈, f_메모코드증가번호, f_사진드라이브, f_주소란표시순서, f_주소록홀수줄배경색, f_주소록홀수줄배경색여부) VALUES ('0', '00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200', '00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200', '00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200', '00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200', '0', '1', '1', '0', '', '00010203040506070809101112131415161718192021222324252627282930313233', '-1572890', '1');

INSERT INTO T_Categori (f_소속, f_코드, f_이름, f_필터, f_카테고리색, f_카테고리글자색, f_카테고리순서) VALUES ('일정', 'i0', '기본', '1', '-1', '-16777216', 1);
INSERT INTO T_Categori (f_소속, f_코드, f_이름, f_필터, f_카테고리색, f_카테고리글자색, f_카테고리순서) VALUES ('일정', 'i1', '업무', '1', '-198000', '-16777216', 2);
INSERT INTO T_Categori (f_소속, f_코드, f_이름, f_필터, f_카테고리색, f_카테고리글자색, f_카테고리순서) VALUES ('일정', 'i2', '개인', '1', '-8859288', '-16777216', 3);
INSERT INTO T_Categori (f_소속, f_코드, f_이름, f_필터, f_카테고리색, f_카테고리글자색, f_카테고리순서) VALUES ('특기', 't0', '', '1', '-1', '-16777216', 1);
INSERT INTO T_Categori (f_소속, f_코드, f_이름, f_필터, f_카테고리색, f_카테고리글자색, f_카테고리순서) VALUES ('특기', 't1', '공휴일', '1', '-4122075', '-1', 2);
INSERT INTO T_Categori (f_소속, f_코드, f_이름, f_필터, f_카테고리색, f_카테고리글자색, f_카테고리순서) VALUES ('특기', 't2', '기념일', '1', '-410999', '-16777216', 3);
INSERT INTO T_Categori (f_소속, f_코드, f_이름, f_필터, f_카테고리색, f_카테고리글자색, f_카테고리순서) VALUES ('주소록', 'j1', '일반', '1', '-1', '-16777216', 1);

INSERT INTO T_Columnwv (f_name, f_col1w, f_col2w, f_col3w, f_col4w, f_col5w, f_col6w, f_col7w, f_col8w, f_col9w, f_col10w, f_col1v, f_col2v, f_col3v, f_col4v, f_col5v, f_col6v, f_col7v, f_col8v, f_col9v, f_col10v) VALUES ('일정', '10', '10', '4', '8', '48', '5', '5', '5', '5', '10', '1', '0', '1', '1', '1', '1', '1', '1', '1', '1');
INSERT INTO T_Columnwv (f_name, f_col1w, f_col2w, f_col3w, f_col4w, f_col5w, f_col6w, f_col7w, f_col8w, f_col1v, f_col2v, f_col3v, f_col4v, f_col5v, f_col6v, f_col7v, f_col8v) VALUES ('추진', '5', '8', '46', '13', '13', '5', '5', '5', '1', '1', '1', '1', '1', '1', '1', '1');
INSERT INTO T_Columnwv (f_name, f_col1w, f_col2w, f_col1v, f_col2v) VALUES ('특기', '93', '7', '1', '1');
INSERT INTO T_Columnwv (f_name, f_col1w, f_col2w, f_col3w, f_col4w, f_col5w, f_col6w, f_col7w, f_col8w, f_col9w, f_col10w, f_col1v, f_col2v, f_col3v, f_col4v, f_col5v, f_col6v, f_col7v, f_col8v, f_col9v, f_col10v) VALUES ('통합검색', '6', '9', '8', '8', '44', '5', '5', '5', '5', '5', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1');
INSERT INTO T_Columnwv (f_name, f_col1w, f_col2w, f_col3w, f_col4w, f_col5w, f_col6w, f_col7w, f_col8w, f_col9w, f_col10w, f_col11w, f_col12w, f_col13w, f_col1v, f_col2v, f_col3v, f_col4v, f_col5v, f_col6v, f_col7v, f_col8v, f_col9v, f_col10v, f_col11v, f_col12v, f_col13v) VALUES ('주소록1', '100', '100', '100', '100', '100', '100', '100', '100', '100', '100', '100', '100', '100', '1', '1', '1', '1', '1', '1', '1', '0', '0', '0', '0', '0', '0');
INSERT INTO T_Columnwv (f_name, f_col1w, f_col2w, f_col3w, f_col4w, f_col5w, f_col6w, f_col7w, f_col8w, f_col9w, f_col10w, f_col11w, f_col12w, f_col1v, f_col2v, f_col3v, f_col4v, f_col5v, f_col6v, f_col7v, f_col8v, f_col9v, f_col10v, f_col11v, f_col12v) VALUES ('주소록2', '100', '100', '100', '100', '100', '100', '100', '100', '100', '100', '100', '100', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0');

INSERT INTO T_JusoName (f_구분, f_그룹, f_성명, f_직책, f_회사명, f_부서, f_회사전화, f_자택전화, f_휴대폰, f_팩스, f_홈페이지, f_이메일, f_생일, f_기념일, f_회사우편, f_회사주소, f_자택우편, f_자택주소, f_라벨인쇄, f_사용자1, f_사용자2, f_사용자3, f_사용자4, f_사용자5, f_사용자6, f_메모, f_테두리옵션) VALUES ('이름', '그룹', '성명', '직책', '회사명', '부서', '회사전화', '자택전화', '휴대폰', '팩스', '홈페이지', '이메일', '생일', '기념일', '회사우편', '회사주소', '자택우편', '자택주소', '라벨인쇄', '사용자1', '사용자2', '사용자3', '사용자4', '사용자5', '사용자6', '메모', '1');
INSERT INTO T_JusoName (f_구분, f_그룹, f_성명, f_직책, f_회사명, f_부서, f_회사전화, f_자택전화, f_휴대폰, f_팩스, f_홈페이지, f_이메일, f_생일, f_기념일, f_회사우편, f_회사주소, f_자택우편, f_자택주소, f_라벨인쇄, f_사용자1, f_사용자2, f_사용자3, f_사용자4, f_사용자5, f_사용자6, f_메모, f_테두리옵션) VALUES ('배경색', '-16744448', '-16744448', '-16744448', '-16744448', '-16744448', '-16744448', '-16744448', '-16744448', '-16744448', '-16744448', '-16744448', '-16776961', '-16776961', '-16776961', '-16776961', '-16744448', '-16744448', '-16776961', '-16776961', '-16776961', '-16776961', '-16776961', '-16776961', '-16776961', '-16776961', '1');
INSERT INTO T_JusoName (f_구분, f_그룹, f_성명, f_직책, f_회사명, f_부서, f_회사전화, f_자택전화, f_휴대폰, f_팩스, f_홈페이지, f_이메일, f_생일, f_기념일, f_회사우편, f_회사주소, f_자택우편, f_자택주소, f_라벨인쇄, f_사용자1, f_사용자2, f_사용자3, f_사용자4, f_사용자5, f_사용자6, f_메모, f_테두리옵션) VALUES ('글자색', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '-1', '1');
INSERT INTO T_JusoName (f_구분, f_그룹, f_성명, f_직책, f_회사명, f_부서, f_회사전화, f_자택전화, f_휴대폰, f_팩스, f_홈페이지, f_이메일, f_생일, f_기념일, f_회사우편, f_회사주소, f_자택우편, f_자택주소, f_라벨인쇄, f_사용자1, f_사용자2, f_사용자3, f_사용자4, f_사용자5, f_사용자6, f_메모, f_테두리옵션) VALUES ('위치', '1-1', '2-1', '3-1', '4-1', '5-1', '6-1', '6-2', '7-1', '7-2', '8-1', '8-2', '9-1', '9-2', '10-1', '10-2', '11-1', '11-2', '12-1', '12-2', '13-1', '13-2', '14-1', '14-2', '15-1', '15-2', '1');
INSERT INTO T_JusoName (f_구분, f_그룹, f_성명, f_직책, f_회사명, f_부서, f_회사전화, f_자택전화, f_휴대폰, f_팩스, f_홈페이지, f_이메일, f_생일, f_기념일, f_회사우편, f_회사주소, f_자택우편, f_자택주소, f_라벨인쇄, f_사용자1, f_사용자2, f_사용자3, f_사용자4, f_사용자5, f_사용자6, f_메모, f_테두리옵션) VALUES ('길이', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1');
INSERT INTO T_JusoName (f_구분, f_그룹, f_성명, f_직책, f_회사명, f_부서, f_회사전화, f_자택전화, f_휴대폰, f_팩스, f_홈페이지, f_이메일, f_생일, f_기념일, f_회사우편, f_회사주소, f_자택우편, f_자택주소, f_라벨인쇄, f_사용자1, f_사용자2, f_사용자3, f_사용자4, f_사용자5, f_사용자6, f_메모, f_테두리옵션) VALUES ('탭순서', '1', '2', '3', '4', '5', '6', '7', '8', '9', '10', '11', '12', '13', '14', '15', '16', '17', '18', '19', '20', '21', '22', '23', '24', '25', '1');

-- The top memo book, under which the memo manager lists the others.
INSERT INTO T_MemoChul (f_메모철코드, f_메모철제목, f_상위메모철, f_메모철내용, f_삭제여부) VALUES ('M0', '메모', '0', '', '0');
