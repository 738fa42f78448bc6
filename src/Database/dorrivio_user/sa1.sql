CREATE TABLE IF NOT EXISTS [__기술의뢰서_T] ([접수번호] TEXT, [견적서번호] TEXT, [주문서번호] TEXT);
