-- The tool's settings database bin/Config.TST (SQLite), made by the build from this file.
CREATE TABLE XinXi (
  DBServer TEXT, DBUser TEXT, DBPass TEXT, ZHangTao TEXT, NianDu TEXT, CHanPinLei TEXT,
  BianHao TEXT, CHanPin TEXT, MoKuai TEXT, RiQi TEXT, MingCHeng TEXT, SHuoMing TEXT, LeiXing TEXT, XingZHi TEXT,
  XianSHi TEXT, GongSiMingCHeng TEXT, GongSiDiZHi TEXT, GongSiWangZHi TEXT, GongSiCHuanZHen TEXT, GongSiLianXiRen TEXT,
  GongSiDianHua TEXT, GongSiSHouJi TEXT, GongSiYouXiang TEXT, GongSiTouSu TEXT, GongSiLOGO TEXT,
  Pic0 TEXT, Pic1 TEXT, Pic2 TEXT, Pic3 TEXT);
INSERT INTO XinXi (CHanPinLei, BianHao, CHanPin, MoKuai, RiQi, MingCHeng, SHuoMing, LeiXing, XingZHi, XianSHi, Pic0, Pic1)
VALUES ('财务', 'GARNETIA', '财务系统', '固定资产', '2005-12-31', '固定资产反年结',
  '打开固定资产模块已结账的会计年度。//录入服务器、用户名、密码、账套号和会计年度，按确定。',
  '反年结', '维护', '0', 'JieTu0.png', 'JieTu1.png');
