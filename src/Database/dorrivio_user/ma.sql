-- Goods received (frm_MA_발주서_입고관리, 입고_이력조회)
CREATE TABLE IF NOT EXISTS [__구매_발주_입고_H_T] ([발주번호] TEXT, [일련번호] INTEGER DEFAULT 0, [담당자] TEXT, [입고일자] TEXT, [입고수량] INTEGER DEFAULT 0);
