-- Part QA, catalog dorrivio: customer complaints / paid service (frm_QA_고객불만관리)
CREATE TABLE IF NOT EXISTS [고객불만_T] (
  [접수번호] TEXT, [유상] INTEGER, [작성일] TEXT, [거래처] TEXT, [거래처담당자] TEXT, [직급] TEXT, [TEL] TEXT, [HP] TEXT, [FAX] TEXT, [메일] TEXT, [고객부서] TEXT,
  [작업자] TEXT, [현장명] TEXT, [현장담당자] TEXT, [현장담당전화] TEXT, [현장위치] TEXT, [제품명] TEXT, [수량] TEXT, [주문번호] TEXT, [출하일자] TEXT, [작업시작일] TEXT, [작업종료일] TEXT,
  [영업담당] TEXT, [고객불만내용] TEXT, [작업내역] TEXT,
  [송풍기전체교체] TEXT, [송풍기날개교체] TEXT, [송풍기축교체] TEXT, [송풍기베어링교체] TEXT, [송풍기풀리교체] TEXT, [송풍기벨트교체] TEXT, [송풍기진동] TEXT, [송풍기소음] TEXT, [송풍기기타] TEXT, [송풍기처리내용] TEXT,
  [모터전체교체] TEXT, [모터베아링교체] TEXT, [모터풀리교체] TEXT, [모터벨트교체] TEXT, [모터진동] TEXT, [모터소음] TEXT, [모터기타] TEXT, [모터처리내용] TEXT, [베아링1] TEXT, [베아링2] TEXT,
  [베아링조치전수직] TEXT, [베아링조치전수평] TEXT, [베아링조치전축방향] TEXT, [베아링조치전소음] TEXT, [베아링조치후수직] TEXT, [베아링조치후수평] TEXT, [베아링조치후축방향] TEXT, [베아링조치후소음] TEXT,
  [기타처리내용] TEXT, [문제점발생요인] TEXT, [고객의소리] TEXT, [예방조치] TEXT, [유상처리주문번호] TEXT,
  [자재비] TEXT, [운행거리] TEXT, [유류비용] TEXT, [유류대] TEXT, [통행료] TEXT, [숙박비] TEXT, [식대] TEXT, [인건비] TEXT, [외주비] TEXT, [총금액] TEXT,
  [처리완료] INTEGER, [처리완료시작일] TEXT, [처리완료일] TEXT);
-- read by frm_QA_고객불만관리 (bearing lists); other parts add their columns
CREATE TABLE IF NOT EXISTS [Bearing] ([Number] TEXT);
