-- params: @ChartValue
-- An analyser's chart (histogram) as it sends it: base64 text whose bytes are the points. One
-- row per byte, in order, its number in Value (the callers pair consecutive rows as X and Y).
SELECT Value FROM (WITH RECURSIVE
    txt(s) AS (SELECT replace(replace(replace(coalesce(@ChartValue, ''), char(13), ''), char(10), ''), ' ', '')),
    quad(n, a, b, c, d) AS (
        SELECT 0, NULL, NULL, NULL, NULL
        UNION ALL
        SELECT n + 4,
            instr('ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/', substr(s, n + 1, 1)) - 1,
            instr('ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/', substr(s, n + 2, 1)) - 1,
            instr('ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/', substr(s, n + 3, 1)) - 1,
            instr('ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/', substr(s, n + 4, 1)) - 1
        FROM quad, txt WHERE n + 4 <= length(s))
SELECT Seq, Value FROM (
    SELECT n * 3 AS Seq, a * 4 + b / 16 AS Value FROM quad WHERE n > 0 AND a >= 0 AND b >= 0
    UNION ALL SELECT n * 3 + 1, (b % 16) * 16 + c / 4 FROM quad WHERE n > 0 AND b >= 0 AND c >= 0
    UNION ALL SELECT n * 3 + 2, (c % 4) * 64 + d FROM quad WHERE n > 0 AND c >= 0 AND d >= 0))
ORDER BY Seq;
