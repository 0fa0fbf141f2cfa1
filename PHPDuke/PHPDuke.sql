-- The database of PHPDuke: comFun.ConnectionOpen makes PHPDuke.db from this file when it is missing.
CREATE TABLE TEMPLATES(NAME TEXT NOT NULL, VALUE TEXT, LANGUAGE TEXT NOT NULL, PRIMARY KEY(NAME, LANGUAGE));
CREATE TABLE INBUILTFUNCTIONS(NAME TEXT NOT NULL, SYNTAX TEXT, DESCRIPTION TEXT, LANGUAGE TEXT NOT NULL);
CREATE TABLE HTMLTAGS(TAG TEXT PRIMARY KEY);

INSERT INTO TEMPLATES VALUES('hello', '<?php
echo ''Hello, world'';
?>', 'ANY');

INSERT INTO INBUILTFUNCTIONS VALUES('strlen', 'int strlen(string $string)', 'Returns the length of the given string.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('strpos', 'int|false strpos(string $haystack, string $needle, int $offset = 0)', 'Finds the position of the first occurrence of a substring in a string.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('str_replace', 'mixed str_replace(mixed $search, mixed $replace, mixed $subject)', 'Replaces all occurrences of the search string with the replacement string.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('strtolower', 'string strtolower(string $string)', 'Makes a string lowercase.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('strtoupper', 'string strtoupper(string $string)', 'Makes a string uppercase.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('substr', 'string substr(string $string, int $offset, ?int $length = null)', 'Returns part of a string.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('explode', 'array explode(string $separator, string $string)', 'Splits a string by a string.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('implode', 'string implode(string $separator, array $array)', 'Joins array elements with a string.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('count', 'int count(array $value)', 'Counts all elements in an array.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('in_array', 'bool in_array(mixed $needle, array $haystack)', 'Checks if a value exists in an array.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('isset', 'bool isset(mixed $var)', 'Determines if a variable is declared and is not null.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('date', 'string date(string $format, ?int $timestamp = null)', 'Formats a local time and date.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('htmlspecialchars', 'string htmlspecialchars(string $string)', 'Converts special characters to HTML entities.', 'PHP');
INSERT INTO INBUILTFUNCTIONS VALUES('<a', '<a href="url">text</a>', 'A hyperlink.', 'HTML');
INSERT INTO INBUILTFUNCTIONS VALUES('<div', '<div>content</div>', 'A division, a block of content.', 'HTML');
INSERT INTO INBUILTFUNCTIONS VALUES('<img', '<img src="url" alt="text" />', 'An image.', 'HTML');
INSERT INTO INBUILTFUNCTIONS VALUES('<table', '<table><tr><td>cell</td></tr></table>', 'A table of rows and cells.', 'HTML');
INSERT INTO INBUILTFUNCTIONS VALUES('<form', '<form action="url" method="post">fields</form>', 'A form that sends its fields.', 'HTML');
INSERT INTO INBUILTFUNCTIONS VALUES('<input', '<input type="text" name="name" />', 'A field of a form.', 'HTML');

INSERT INTO HTMLTAGS VALUES('<SPAN CLASS="">|</SPAN>');
INSERT INTO HTMLTAGS VALUES('<HR />');
INSERT INTO HTMLTAGS VALUES('<!-- | -->');
