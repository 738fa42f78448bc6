-- Staff: id, name and team, as the quotation lists and the QA forms read them.
CREATE TABLE IF NOT EXISTS [tbl_member] ([mem_id] TEXT PRIMARY KEY, [mem_name] TEXT, [mem_part] TEXT);
