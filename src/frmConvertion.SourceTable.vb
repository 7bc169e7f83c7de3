Partial Public Class frmConvertion
    Inherits Form

    ''' <summary>
    ''' Fills slots 0 to 194 of ms with the sequences of the encoding named by sSource. Every case
    ''' writes the same 195 slots, and the slot number pairs a sequence in one encoding with its
    ''' counterpart in the others. For example, slot 108 is "k" in AL, DRC and GAK, "e" in GGL and
    ''' ASS, "Õ" in SAT, and "ਕ" in Unicode. A new entry therefore needs the same slot in every
    ''' case. This method never resizes ms; it only assigns.
    ''' </summary>
    Private Sub LoadSource(ByVal sSource As String)
        ' There is no Case Else, so any other name leaves ms exactly as the previous call left it,
        ' including the old name in slot 0.
        Select Case sSource
            Case "AL"
                ' Slot 0 carries the encoding name, not a sequence to convert; every case sets it
                ' to its own Case label.
                ms(0) = "AL"
                ' Slots 1 to 79 hold multi-glyph sequences, and the later slots mostly hold single
                ' glyphs. Within a group, a longer sequence sits before any shorter one it
                ' contains: "EuN" (1) comes before "Eu" (2), "eMØØI" (3) before "eMØI" (4), and
                ' "kR" (28) before "R" (70). Keep that order when inserting, so that a pass in
                ' slot order meets the longer form before its parts.
                ms(1) = "EuN"
                ' "Eu" is the start of "EuN" in slot 1. Unicode gives slot 2 the output of slot 1
                ' without the nasal ਂ, so the trailing "N" carries that mark; "N" alone is ਂ in
                ' slot 155.
                ms(2) = "Eu"
                ' Slots 3 and 4 differ only by the repeated "Ø", yet Unicode fills both with the
                ' same string, so the doubled and single forms convert alike. The same holds
                ' across 5 to 8, 9 to 12 and 13 to 14.
                ms(3) = "eMØØI"
                ms(4) = "eMØI"
                ms(5) = "eˆØØI"
                ms(6) = "eˆØI"
                ms(7) = "eNØØI"
                ms(8) = "eNØI"
                ' Slots 9 to 14 repeat the tails of 3 to 8 without the leading "e", and in them
                ' Unicode puts the sign ੀ where 3 to 8 have the letter ਈ. For example, slot 13
                ' "MØØI" is the tail of slot 3 "eMØØI".
                ms(9) = "ˆØØI"
                ms(10) = "ˆØI"
                ms(11) = "NØØI"
                ms(12) = "NØI"
                ms(13) = "MØØI"
                ms(14) = "MØI"

                ' Each of slots 15 to 17 is one AL glyph that expands to several Unicode
                ' characters. "§" becomes the three-character ੍ਹੂ, and "´" and "Ï" both become the
                ' four-character ੍ਯ੍ਯ, so converted text can be longer than its source.
                ms(15) = "§"
                ms(16) = "´"
                ms(17) = "Ï"

                ' Here slots 18 and 19 hold the same glyph and share one Unicode output, ੍ਹ੍ਹ. In
                ' SAT the two slots hold different glyphs, "©" and "®".
                ms(18) = "@"
                ms(19) = "@"

                ' Slot 20 spells ਨੂੰ with three glyphs: "n" (slot 127), "U" (148) and "M" (156).
                ' Slot 21 gives the same output for the single glyph "ƒ".
                ms(20) = "nUM"
                ms(21) = "ƒ"
                ' "auN" is "a" (ੳ, slot 102), "u" (ੁ, 146) and "N" (ਂ, 155), which Unicode writes
                ' as ਉਂ. "AW" appears in slot 23 and again in 43, and gives ਆਂ in both.
                ms(22) = "auN"
                ms(23) = "AW"
                ' ੴ has several legacy forms, and Unicode maps slots 24, 25, 75, 80, 81, 191 and
                ' 192 all to it. AL spells it "<>" here, "ÅÆ" in 25, and as single glyphs in the
                ' other slots.
                ms(24) = "<>"
                ms(25) = "ÅÆ"
                ' Slots 26 to 28 all become ਕ੍ਰ, and "k®" fills both 26 and 27. The subscript ra
                ' on its own is slot 70 "R" or slot 71 "®", each giving ੍ਰ.
                ms(26) = "k®"
                ms(27) = "k®"
                ms(28) = "kR"
                ' "eI" becomes the single letter ਈ, while its parts alone are "e" in 105 (ੲ) and
                ' "I" in 140 (ੀ). Slots 30 and 31 do the same for "ey" and ਏ, with "y" as ੇ in
                ' 144.
                ms(29) = "eI"
                ms(30) = "ey"
                ms(31) = "ey"

                ' Slots 32 to 37 are the dotted letters as single glyphs (Unicode ਸ਼ to ਲ਼). Slots
                ' 55 to 60 give the same letters written as a base letter plus the separate dot
                ' "æ". On its own, "æ" is slot 162 and becomes ਼.
                ms(32) = "S"
                ms(33) = "^"
                ms(34) = "Z"
                ms(35) = "z"
                ms(36) = "&"
                ms(37) = "L"
                ' "IN" pairs the sign "I" (140) with the nasal "N" (155) to give ੀਂ. Slot 39 uses
                ' the single glyph "W" for ਾਂ, and the plain "w" is ਾ in slot 138.
                ms(38) = "IN"
                ms(39) = "W"
                ' Slots 40 to 42 combine the carrier "a" (ੳ) with "u" or "U" into the letters ਉ
                ' and ਊ. Slots 41 and 42 both hold "aU".
                ms(40) = "au"
                ms(41) = "aU"

                ms(42) = "aU"
                ' Slots 43 to 46 build letters on the carrier "A" (ਅ, slot 104): "Aw" is ਆ, "AO"
                ' is ਔ and "AY" is ਐ, and "AW" adds the nasal to give ਆਂ.
                ms(43) = "AW"
                ms(44) = "Aw"
                ms(45) = "AO"
                ms(46) = "AY"

                ' "ie" puts the sign "i" (ਿ, slot 139) before the carrier "e" (ੲ, 105), and the
                ' pair becomes the single letter ਇ. "hY" is "h" (ਹ) followed by "Y" (ੈ), giving
                ' ਹੈ.
                ms(47) = "ie"
                ms(48) = "hY"

                ' The Unicode outputs for slots 49 to 54 equal their two parts' outputs joined.
                ' For example, "cu" is "c" (ਚ, slot 113) then "u" (ੁ, 146), giving ਚੁ, and "lM" is
                ' ਲ (135) then ੰ (156).
                ms(49) = "cu"
                ms(50) = "Qu"
                ms(51) = "ru"
                ms(52) = "lM"
                ms(53) = "lu"
                ms(54) = "lU"

                ms(55) = "sæ"
                ms(56) = "Kæ"
                ms(57) = "gæ"
                ms(58) = "jæ"
                ms(59) = "Pæ"
                ms(60) = "læ"
                ' Slot 61 repeats slot 60, and Unicode gives both ਲ਼.
                ms(61) = "læ"


                ' Both orders of the same two glyphs are listed, and Unicode gives slots 62 and 63
                ' one output, so text typed in either order converts alike.
                ms(62) = "ou"
                ms(63) = "uo"

                ' Slots 64 to 74 are AL's glyphs for subjoined letters. "Í" fills both 72 and 74,
                ' and Unicode maps both to ੍ਵ.
                ms(64) = "H"
                ms(65) = "ç"
                ms(66) = "†"
                ms(67) = "œ"
                ms(68) = "˜"
                ms(69) = "Î"
                ms(70) = "R"
                ms(71) = "®"
                ms(72) = "Í"
                ms(73) = "'"
                ms(74) = "Í"
                ms(75) = "å"
                ms(76) = "¡"
                ms(77) = "±"
                ' "Ø`" and "ØM" give only the addak ੱ and the tippi ੰ. These are the same outputs
                ' as "`" (152) and "M" (156) alone, so the "Ø" in these pairs adds nothing. "Ø" by
                ' itself is slot 158.
                ms(78) = "Ø`"
                ms(79) = "ØM"
                ' "Å" and "Æ" each become ੴ on their own. Slot 25 "ÅÆ" gives a single ੴ for the
                ' pair, not two.
                ms(80) = "Å"
                ms(81) = "Æ"

                ' AL writes Gurmukhi digits as "ñ" to "ú" (slots 82 to 91, Unicode ੧ to ੦) and
                ' keeps ASCII digits in 92 to 101, which stay ASCII. Both ranges run 1 to 9 and
                ' then 0: slot 82 + k holds digit k + 1 for k from 0 to 8, and slots 91 and 101
                ' hold zero.
                ms(82) = "ñ"
                ms(83) = "ò"
                ms(84) = "ó"
                ms(85) = "ô"
                ms(86) = "õ"
                ms(87) = "ö"
                ms(88) = "÷"
                ms(89) = "ø"
                ms(90) = "ù"
                ms(91) = "ú"

                ms(92) = "1"
                ms(93) = "2"
                ms(94) = "3"
                ms(95) = "4"
                ms(96) = "5"
                ms(97) = "6"
                ms(98) = "7"
                ms(99) = "8"
                ms(100) = "9"
                ms(101) = "0"

                ' Slots 102 to 137 are the base letters, in the order the Unicode case gives them,
                ' from ੳ to ੜ.
                ms(102) = "a"
                ms(103) = "E"
                ms(104) = "A"
                ms(105) = "e"
                ms(106) = "s"
                ms(107) = "h"
                ms(108) = "k"
                ms(109) = "K"
                ms(110) = "g"
                ms(111) = "G"

                ' "|" and "\" hold ਙ and ਞ. VB string literals have no escape sequences, so "\" is
                ' a single backslash.
                ms(112) = "|"
                ms(113) = "c"
                ms(114) = "C"
                ms(115) = "j"
                ms(116) = "J"
                ms(117) = "\"
                ms(118) = "t"
                ms(119) = "T"
                ms(120) = "f"
                ms(121) = "F"

                ms(122) = "x"
                ms(123) = "q"
                ms(124) = "Q"
                ms(125) = "d"
                ms(126) = "D"
                ms(127) = "n"
                ms(128) = "p"
                ms(129) = "P"
                ms(130) = "b"
                ms(131) = "B"

                ms(132) = "m"
                ms(133) = "X"
                ms(134) = "r"
                ms(135) = "l"
                ms(136) = "v"
                ms(137) = "V"
                ms(138) = "w"
                ms(139) = "i"
                ms(140) = "I"
                ms(141) = "o"
                ms(142) = "O"

                ' Slot 143 repeats "O" from 142, and 147 and 149 repeat "u" and "U". Unicode gives
                ' each repeat the same vowel sign as its twin, so in AL each pair holds one glyph
                ' twice with one output. SAT puts different glyphs, "°" and "¹", in 146 and 147.
                ms(143) = "O"
                ms(144) = "y"
                ms(145) = "Y"
                ms(146) = "u"
                ms(147) = "u"
                ms(148) = "U"
                ms(149) = "U"

                ' "ü" and "¨" are further forms of ੁ and ੂ (Unicode slots 150 and 151), beside "u"
                ' and "U" in 146 to 149.
                ms(150) = "ü"
                ms(151) = "¨"
                ' Slots 152 to 154 hold three glyphs for the addak ੱ. Slots 155 to 157 give the
                ' bindi ਂ for "N" and the tippi ੰ for both "M" and "µ".
                ms(152) = "`"
                ms(153) = "~"
                ms(154) = "¤"
                ms(155) = "N"
                ms(156) = "M"
                ms(157) = "µ"
                ms(158) = "Ø"
                ' "Ç" becomes ☬, "’" stays "’", and "Ú" becomes the visarga ਃ.
                ms(159) = "Ç"
                ms(160) = "’"
                ms(161) = "Ú"
                ms(162) = "æ"
                ' "[" and "]" become the dandas । and ॥ (Unicode slots 163 and 164).
                ms(163) = "["
                ms(164) = "]"
                ms(165) = "!"
                ms(166) = "#"
                ms(167) = "$"
                ms(168) = "%"
                ms(169) = "("
                ms(170) = ")"
                ms(171) = ","
                ms(172) = "."
                ms(173) = "/"
                ms(174) = "?"
                ms(175) = "{"
                ms(176) = "}"
                ms(177) = ";"
                ms(178) = ":"
                ' In VB a doubled quote inside a literal stands for one quote mark. So """" is a
                ' one-character string holding a straight double quote, and slots 179, 180 and 183
                ' all carry it.
                ms(179) = """"
                ms(180) = """"
                ms(181) = "‘"
                ms(182) = "’"
                ms(183) = """"
                ms(184) = "_"
                ms(185) = "="
                ms(186) = "*"
                ms(187) = "+"
                ' "¿" and "‹" become the signs × and ÷ in Unicode slots 188 and 189.
                ms(188) = "¿"
                ms(189) = "‹"
                ' The single ellipsis glyph maps to three periods in Unicode slot 190, so
                ' converting to Unicode adds two characters per ellipsis.
                ms(190) = "…"
                ' "<" and ">" on their own each give ੴ, while slot 24 pairs them as "<>" for one
                ' ੴ.
                ms(191) = "<"
                ms(192) = ">"
                ms(193) = "μ"
                ' "Ò" gives ॥, the same output as "]" in slot 164.
                ms(194) = "Ò"

            ' GGL has no separate Gurmukhi digit glyphs, so ASCII digits fill both 82 to 91 and 92
            ' to 101. Each digit then stands in two slots whose Unicode outputs differ: "1"
            ' becomes ੧ in slot 82 but stays "1" in slot 92.
            Case "GGL"
                ms(0) = "GGL"
                ' "U[A" is "U" (ਓ, slot 103), "[" (ੁ, 146) and "A" (ਂ, 155). Slot 2 "U[" drops the
                ' nasal, as AL's "Eu" does.
                ms(1) = "U[A"
                ' GGL keeps the structure of AL's slots 3 to 14 glyph for glyph, with "J" for "e",
                ' "z" for "M", "A" for "N", "F" for "Ø" and "h" for "I". For example, "JAFFh" in
                ' slot 7 matches AL's "eNØØI".
                ms(2) = "U[" : ms(3) = "JzFFh" : ms(4) = "JzFh"
                ms(5) = "JˆFFh" : ms(6) = "JˆFh"
                ms(7) = "JAFFh"
                ms(8) = "JAFh"

                ms(9) = "ˆFFh" : ms(10) = "ˆFh"
                ms(11) = "AFFh" : ms(12) = "AFh"
                ms(13) = "zFFh" : ms(14) = "zFh"


                ms(15) = "§"
                ' Slot 16 uses "=" as a glyph for ੍ਯ੍ਯ, and the equals sign of Unicode slot 185
                ' comes from "&" in this encoding.
                ms(16) = "="
                ms(17) = "Ï"

                ' Both slots pair the hyphen with the doubled subjoined ha ੍ਹ੍ਹ. The Unicode
                ' hyphen in slot 184 comes from "^".
                ms(18) = "-"
                ms(19) = "-"


                ' "B{z" traces as "B" (ਨ, slot 127), "{" (ੂ, 148) and "z" (ੰ, 156). These are the
                ' same three parts AL writes as "nUM".
                ms(20) = "B{z"
                ms(21) = "ƒ"

                ' "T[A" is "T" (ੳ, slot 102), "[" (ੁ) and "A" (ਂ), which together give ਉਂ.
                ms(22) = "T[A"

                ' "nK" appears in both 23 and 43 and gives ਆਂ in each. "n" alone is ਅ (slot 104),
                ' and "K" alone is ਾਂ (slot 39).
                ms(23) = "nK"
                ms(24) = "ÅÆ"
                ms(25) = "ÅÆ "
                ' The ra is "®" in slots 26 and 27 but "q" in 28. "q" alone is slot 70 (੍ਰ), and
                ' "e" is ਕ in slot 108.
                ms(26) = "e®" : ms(27) = "e®"
                ms(28) = "eq"
                ' "Jh" is ਈ and "J/" is ਏ. "J" alone is ੲ (105), "h" is ੀ (140) and "/" is ੇ
                ' (144).
                ms(29) = "Jh"
                ms(30) = "J/" : ms(31) = "J/"


                ' GGL's single dotted letters are "P", "\", "}", "I", "|" and "+". Slots 55 to 60
                ' instead write a base letter followed by "a", which on its own is the nukta ਼ in
                ' slot 162.
                ms(32) = "P" : ms(33) = "\" : ms(34) = "}"
                ms(35) = "I" : ms(36) = "|" : ms(37) = "+"

                ' "hA" is ੀ plus the bindi, and "K" alone is ਾਂ. "T[" and "T{" build ਉ and ਊ from
                ' the carrier "T" (ੳ) with ੁ or ੂ.
                ms(38) = "hA" : ms(39) = "K" : ms(40) = "T["
                ms(41) = "T{" : ms(42) = "T{" : ms(43) = "nK"
                ' The VB literal "n""" doubles the quote, so it is a two-character string: "n"
                ' followed by a quote mark. The quote alone is ੌ in slots 142 and 143, so the pair
                ' becomes ਔ, while "nk" and "n?" give ਆ and ਐ.
                ms(44) = "nk" : ms(45) = "n""" : ms(46) = "n?"
                ' "fJ" is ਿ (139) before ੲ (105) and becomes ਇ. "j?" is ਹ plus ੈ.
                ms(47) = "fJ" : ms(48) = "j?" : ms(49) = "u["
                ' "E[" is ਥ (slot 124) with ੁ. The single glyph "W" stands for ਰੁ in slot 51,
                ' where AL writes "ru".
                ms(50) = "E[" : ms(51) = "W"
                ms(52) = "bµ" : ms(53) = "b[" : ms(54) = "b{"
                ms(55) = ";a" : ms(56) = "ya" : ms(57) = "ra"
                ms(58) = "ia" : ms(59) = "ca" : ms(60) = "ba"
                ms(61) = "ba"

                ' In GGL "'" is ੋ (slot 141) and "[" is ੁ (146), so 62 and 63 hold the two orders
                ' of those signs.
                ms(62) = "'[" : ms(63) = "['"

                ms(64) = "Q" : ms(65) = "ç" : ms(66) = "†"
                ms(67) = "œ" : ms(68) = "˜" : ms(69) = "Î"

                ' "q" and "®" both give ੍ਰ, and "_" fills both 72 and 74 with ੍ਵ. Slot 73 "*"
                ' becomes an apostrophe.
                ms(70) = "q" : ms(71) = "®" : ms(72) = "_"
                ms(73) = "*" : ms(74) = "_" : ms(75) = "å"
                ' "F~" and "Fz" give ੱ and ੰ, matching "~" (slot 152) and "z" (156) on their own.
                ms(76) = "¡" : ms(77) = "±" : ms(78) = "F~"
                ms(79) = "Fz"

                ms(80) = "Å" : ms(81) = "Æ"


                ms(82) = "1" : ms(83) = "2" : ms(84) = "3" : ms(85) = "4" : ms(86) = "5"
                ms(87) = "6" : ms(88) = "7" : ms(89) = "8" : ms(90) = "9" : ms(91) = "0"

                ms(92) = "1" : ms(93) = "2" : ms(94) = "3" : ms(95) = "4" : ms(96) = "5"
                ms(97) = "6" : ms(98) = "7" : ms(99) = "8" : ms(100) = "9" : ms(101) = "0"

                ' GGL uses some ASCII punctuation as letters: ";" is ਸ (slot 106) and ":" is ਯ
                ' (133). The Unicode ";" and ":" in slots 177 and 178 therefore come from "l" and
                ' "L".
                ms(102) = "T" : ms(103) = "U" : ms(104) = "n" : ms(105) = "J" : ms(106) = ";"
                ms(107) = "j" : ms(108) = "e" : ms(109) = "y" : ms(110) = "r" : ms(111) = "x"

                ms(112) = "C" : ms(113) = "u" : ms(114) = "S" : ms(115) = "i" : ms(116) = "M"
                ms(117) = "R" : ms(118) = "N" : ms(119) = "m" : ms(120) = "v" : ms(121) = "Y"

                ms(122) = "D" : ms(123) = "s" : ms(124) = "E" : ms(125) = "d" : ms(126) = "X"
                ms(127) = "B" : ms(128) = "g" : ms(129) = "c" : ms(130) = "p" : ms(131) = "G"

                ms(132) = "w" : ms(133) = ":" : ms(134) = "o" : ms(135) = "b" : ms(136) = "t"
                ms(137) = "V" : ms(138) = "k" : ms(139) = "f" : ms(140) = "h" : ms(141) = "'"
                ' GGL's vowel signs are "'" for ੋ, """" for ੌ in both 142 and 143, "/" for ੇ, "?"
                ' for ੈ, "[" for ੁ in 146 and 147, and "{" for ੂ in 148 and 149.
                ms(142) = """" : ms(143) = """" : ms(144) = "/" : ms(145) = "?" : ms(146) = "["
                ms(147) = "[" : ms(148) = "{" : ms(149) = "{"

                ' "~" and "Z" in slots 152 to 154 give ੱ. "A" gives the bindi ਂ, and "z" and "µ"
                ' give the tippi ੰ.
                ms(150) = "ü" : ms(151) = "¨" : ms(152) = "~"
                ms(153) = "Z" : ms(154) = "Z" : ms(155) = "A" : ms(156) = "z" : ms(157) = "µ"
                ms(158) = "F" : ms(159) = "Ç" : ms(160) = "’" : ms(161) = "Ú" : ms(162) = "a"


                ' A "." here is the danda । (slot 163), not a period; the Unicode period in 172
                ' comes from "H". Likewise "`" gives "!", "«" gives "#" and "»" gives "$".
                ms(163) = "." : ms(164) = "]" : ms(165) = "`" : ms(166) = "«" : ms(167) = "»"
                ms(168) = "#" : ms(169) = "(" : ms(170) = ")" : ms(171) = "," : ms(172) = "H"
                ms(173) = "$" : ms(174) = "<" : ms(175) = "(" : ms(176) = ")" : ms(177) = "l"
                ' "@" in slots 179, 180 and 183 becomes a straight double quote. The literal quote
                ' character stands for ੌ instead.
                ms(178) = "L" : ms(179) = "@" : ms(180) = "@" : ms(181) = "‘" : ms(182) = "’"


                ' These slots carry ASCII symbols under other glyphs: "^" becomes "-", "&" becomes
                ' "=", "!" becomes "*", "O" becomes "+", and "%" becomes ×.
                ms(183) = "@" : ms(184) = "^" : ms(185) = "&" : ms(186) = "!" : ms(187) = "O"
                ms(188) = "%" : ms(189) = "‹" : ms(190) = "…"

                ' "Å" and "Æ" alone give ੴ in slots 191 and 192, as they do in 80 and 81. "µ" in
                ' 193 gives ੰ, as in slot 157.
                ms(191) = "Å" : ms(192) = "Æ" : ms(193) = "µ" : ms(194) = "Ò"

            ' DRC matches AL in most slots. Its single dotted letters in 32 to 37 are "È" to "Ü",
            ' and the dot in 55 to 60 is "L" rather than "æ".
            Case "DRC"
                ms(0) = "DRC"
                ms(1) = "EuN"
                ms(2) = "Eu"
                ms(3) = "eMØØI"
                ms(4) = "eMØI"
                ms(5) = "eˆØØI"
                ms(6) = "eˆØI"
                ms(7) = "eNØØI"
                ms(8) = "eNØI"
                ms(9) = "ˆØØI"
                ms(10) = "ˆØI"
                ms(11) = "NØØI"
                ms(12) = "NØI"
                ms(13) = "MØØI"
                ms(14) = "MØI"

                ms(15) = "§"
                ms(16) = "´"
                ms(17) = "Ï"

                ' DRC writes the doubled subjoined ha of slots 18 and 19 as "Ù", where AL has "@".
                ms(18) = "Ù"
                ms(19) = "Ù"

                ms(20) = "nUM"
                ms(21) = "ƒ"
                ' DRC swaps "a" and "A" relative to AL: "A" is ੳ (slot 102) and "a" is ਅ (104). So
                ' "AuN" gives ਉਂ, and "aF" gives ਆਂ, with "F" as ਾਂ (slot 39).
                ms(22) = "AuN"
                ms(23) = "aF"
                ' DRC's ੴ glyphs are "Ã" and "Ä": together in slot 24, and each alone in 80, 81,
                ' 191 and 192.
                ms(24) = "ÃÄ"
                ms(25) = "ÅÆ "
                ms(26) = "k®"
                ms(27) = "k®"
                ms(28) = "kR"
                ms(29) = "eI"
                ms(30) = "ey"
                ms(31) = "ey"

                ms(32) = "È"
                ms(33) = "É"
                ms(34) = "Ê"
                ms(35) = "Ë"
                ms(36) = "Ì"
                ms(37) = "Ü"
                ms(38) = "IN"
                ms(39) = "F"

                ' With the carriers swapped, "Au" and "AU" build ਉ and ਊ, while "af", "aO" and
                ' "aY" build ਆ, ਔ and ਐ.
                ms(40) = "Au"
                ms(41) = "AU"

                ms(42) = "AU"
                ms(43) = "aF"
                ms(44) = "af"
                ms(45) = "aO"
                ms(46) = "aY"

                ms(47) = "ie"
                ms(48) = "hY"

                ms(49) = "cu"
                ms(50) = "Qu"
                ms(51) = "ru"
                ms(52) = "lM"
                ms(53) = "lu"
                ms(54) = "lU"

                ' Slot 162 alone still holds "æ", as in AL, so the dot glyph in these pairs
                ' differs from the standalone nukta.
                ms(55) = "sL"
                ms(56) = "KL"
                ms(57) = "gL"
                ms(58) = "jL"
                ms(59) = "PL"
                ms(60) = "lL"
                ms(61) = "lL"


                ms(62) = "ou"
                ms(63) = "uo"

                ms(64) = "H"
                ms(65) = "ç"
                ms(66) = "††"
                ms(67) = "œ"
                ms(68) = "˜"
                ms(69) = "Î"
                ms(70) = "R"
                ms(71) = "®"
                ms(72) = "Í"
                ms(73) = "'"
                ms(74) = "Í"
                ms(75) = "å"
                ms(76) = "¡"
                ms(77) = "±"
                ' "Øw" uses "w", which is DRC's addak glyph in slot 152, where AL has "Ø`".
                ms(78) = "Øw"
                ms(79) = "ØM"
                ms(80) = "Ã"
                ms(81) = "Ä"

                ms(82) = "ñ"
                ms(83) = "ò"
                ms(84) = "ó"
                ms(85) = "ô"
                ms(86) = "õ"
                ms(87) = "ö"
                ms(88) = "÷"
                ms(89) = "ø"
                ms(90) = "ù"
                ms(91) = "ú"

                ms(92) = "1"
                ms(93) = "2"
                ms(94) = "3"
                ms(95) = "4"
                ms(96) = "5"
                ms(97) = "6"
                ms(98) = "7"
                ms(99) = "8"
                ms(100) = "9"
                ms(101) = "0"

                ms(102) = "A"
                ms(103) = "E"
                ms(104) = "a"
                ms(105) = "e"
                ms(106) = "s"
                ms(107) = "h"
                ms(108) = "k"
                ms(109) = "K"
                ms(110) = "g"
                ms(111) = "G"

                ' ਙ and ਞ are "Õ" and "Ö" here, in place of AL's "|" and "\".
                ms(112) = "Õ"
                ms(113) = "c"
                ms(114) = "C"
                ms(115) = "j"
                ms(116) = "J"
                ms(117) = "Ö"
                ms(118) = "t"
                ms(119) = "T"
                ' DRC writes ਡ and ਢ as "z" and "Z". The "f" and "F" that AL uses for them are ਾ
                ' (slot 138) and ਾਂ (slot 39) here, and "w" and "W" become the addak in 152 to
                ' 154.
                ms(120) = "z"
                ms(121) = "Z"

                ms(122) = "x"
                ms(123) = "q"
                ms(124) = "Q"
                ms(125) = "d"
                ms(126) = "D"
                ms(127) = "n"
                ms(128) = "p"
                ms(129) = "P"
                ms(130) = "b"
                ms(131) = "B"

                ms(132) = "m"
                ms(133) = "X"
                ms(134) = "r"
                ms(135) = "l"
                ms(136) = "v"
                ms(137) = "V"
                ms(138) = "f"
                ms(139) = "i"
                ms(140) = "I"
                ms(141) = "o"
                ms(142) = "O"

                ms(143) = "O"
                ms(144) = "y"
                ms(145) = "Y"
                ms(146) = "u"
                ms(147) = "u"
                ms(148) = "U"
                ms(149) = "U"

                ms(150) = "ü"
                ms(151) = "¨"
                ms(152) = "w"
                ms(153) = "W"
                ms(154) = "W"
                ms(155) = "N"
                ' "S" is the tippi ੰ in slot 156, as "M" is in 157 and 193. "S" is free for this
                ' because the dotted ਸ਼ in slot 32 is "È".
                ms(156) = "S"
                ms(157) = "M"
                ms(158) = "Ø"
                ms(159) = "Ç"
                ' "`" gives the closing quote "’" here, where AL uses "’" itself.
                ms(160) = "`"
                ms(161) = "Ú"
                ms(162) = "æ"
                ' DRC swaps two slots relative to AL: "." is the danda । (slot 163), and "[" gives
                ' the period (slot 172).
                ms(163) = "."
                ms(164) = "]"
                ms(165) = "!"
                ms(166) = "#"
                ms(167) = "$"
                ms(168) = "%"
                ms(169) = "("
                ms(170) = ")"
                ms(171) = ","
                ms(172) = "["
                ms(173) = "/"
                ms(174) = "?"
                ms(175) = "{"
                ms(176) = "}"
                ms(177) = ";"
                ms(178) = ":"
                ms(179) = """"
                ms(180) = """"
                ms(181) = "‘"
                ms(182) = "’"
                ms(183) = """"
                ms(184) = "_"
                ms(185) = "="
                ms(186) = "*"
                ms(187) = "+"
                ms(188) = "¿"
                ms(189) = "‹"
                ms(190) = "…"

                ms(191) = "Ã"
                ms(192) = "Ä"
                ms(193) = "M"
                ms(194) = "Ò"
            ' SAT keeps its ASCII digits in 82 to 91, so they become Gurmukhi digits. "A" to "I"
            ' and "@" in 92 to 101 come out as ASCII 1 to 9 and 0.
            Case "SAT"

                ms(0) = "SAT"
                ' "ú°º" traces as "ú" (ਓ, slot 103), "°" (ੁ, 146) and "º" (ਂ, 155).
                ms(1) = "ú°º"
                ' Slots 3 and 4 follow AL's pattern, with "Â" for the carrier ੲ (105), "¿" for ੰ
                ' (157), "Î" for the repeated mark (158) and "Æ" for ੀ (140).
                ms(2) = "ú°" : ms(3) = "Â¿ÎÎÆ" : ms(4) = "Â¿ÎÆ"
                ' Slots 5 and 7, 6 and 8, 9 and 11, and 10 and 12 repeat one sequence each.
                ' Unicode gives all of 5 to 8 one output and all of 9 to 12 another, so the
                ' repeats agree with it.
                ms(5) = "ÂºÎÎÆ" : ms(6) = "ÂºÎÆ"
                ms(7) = "ÂºÎÎÆ"
                ms(8) = "ÂºÎÆ"

                ms(9) = "ºÎÎÆ" : ms(10) = "ºÎÆ"
                ms(11) = "ºÎÎÆ" : ms(12) = "ºÎÆ"
                ms(13) = "¿ÎÎÆ" : ms(14) = "¿ÎÆ"


                ' Slot 15 takes two glyphs in SAT, "·±", where the other encodings use one. Slots
                ' 16 and 17 both hold "~".
                ms(15) = "·±"
                ms(16) = "~"
                ms(17) = "~"

                ms(18) = "©"
                ms(19) = "®"


                ' "éÈ¿" is "é" (ਨ, slot 127), "È" (ੂ, 149) and "¿" (ੰ, 157).
                ms(20) = "éÈ¿"
                ms(21) = "ù"

                ms(22) = "ª"

                ' "Á»" is ਅ (slot 104) plus "»", the ਾਂ of slot 39. The same pair fills slot 43.
                ms(23) = "Á»"
                ' The ੴ form "1ú" starts with the digit "1", which alone is ੧ in slot 82, followed
                ' by "ú", which alone is ਓ in slot 103. As one entry it gives a single ੴ, and
                ' slots 25, 80 and 81 repeat it.
                ms(24) = "1ú"
                ms(25) = "1ú"
                ' "ÕÌ" in slots 26 and 28 is ਕ (108) with the ra "Ì" (70). Slot 27 uses the single
                ' glyph "´" for the whole ਕ੍ਰ.
                ms(26) = "ÕÌ" : ms(27) = "´" : ms(28) = "ÕÌ"
                ms(29) = "ÂÆ"
                ' Chr converts through the ANSI code page of the current culture. The character
                ' that code 182 gives here and in slot 144 therefore follows the machine's
                ' regional settings, unlike the literal characters around it.
                ms(30) = "Â" & Chr(182) : ms(31) = "Â" & Chr(182)

                ' SAT has one glyph per dotted letter and no base-plus-dot form, so slots 55 to 60
                ' repeat 32 to 37 exactly. Unicode gives the two ranges the same letters.
                ms(32) = "ô" : ms(33) = "õ" : ms(34) = "ö"
                ms(35) = "÷" : ms(36) = "ø" : ms(37) = "ÿ"


                ' "Ä" alone is ੀਂ and "»" alone is ਾਂ. "À¹" and "À±" build ਉ and ਊ from the
                ' carrier "À" (ੳ, slot 102) with "¹" (ੁ, 147) or "±" (ੂ, 148).
                ms(38) = "Ä" : ms(39) = "»" : ms(40) = "À¹"
                ms(41) = "À±" : ms(42) = "À±" : ms(43) = "Á»"
                ms(44) = "ÁÅ" : ms(45) = "ÁÏ" : ms(46) = "ÁË"
                ms(47) = "ÇÂ"

                ' ਹੈ, ਚੁ and ਥੁ each have a single glyph here: "þ", "ü" and "û".
                ms(48) = "þ" : ms(49) = "ü" : ms(50) = "û"

                ' "ð¹" and "ñ±" are ਰ and ਲ followed by a vowel sign, while "¦" and "«" are single
                ' glyphs for ਲੰ and ਲੁ.
                ms(51) = "ð¹" : ms(52) = "¦" : ms(53) = "«"
                ms(54) = "ñ±"
                ms(55) = "ô" : ms(56) = "õ" : ms(57) = "ö"
                ms(58) = "÷" : ms(59) = "ø" : ms(60) = "ÿ"
                ms(61) = "ÿ"

                ' "¯" is ੋ (slot 141) and "°" is ੁ (146), so 62 and 63 hold the two orders of
                ' those signs.
                ms(62) = "¯°" : ms(63) = "°¯"


                ' The subjoined letters use glyphs such as "•", "{", "|" and "}". "É" fills both
                ' 72 and 74, giving ੍ਵ.
                ms(64) = "•" : ms(65) = "{" : ms(66) = "|" : ms(67) = "}"
                ms(68) = "¥" : ms(69) = "Ý" : ms(70) = "Ì"
                ms(71) = "z" : ms(72) = "É" : ms(73) = "Ò"
                ms(74) = "É" : ms(75) = "ý" : ms(76) = "ý"
                ms(77) = "(*)"
                ' "Î¾" and "Î³" give ੱ and ੰ. "¾" and "³" alone are slots 152 and 156, and "Î"
                ' alone is slot 158.
                ms(78) = "Î¾" : ms(79) = "Î³" : ms(80) = "1ú" : ms(81) = "1ú"

                ms(82) = "1" : ms(83) = "2" : ms(84) = "3" : ms(85) = "4" : ms(86) = "5" : ms(87) = "6" : ms(88) = "7" : ms(89) = "8" : ms(90) = "9" : ms(91) = "0"

                ' The letters begin on this line, with "À" as ੳ in slot 102.
                ms(92) = "A" : ms(93) = "B" : ms(94) = "C" : ms(95) = "D" : ms(96) = "E" : ms(97) = "F" : ms(98) = "G" : ms(99) = "H" : ms(100) = "I" : ms(101) = "@" : ms(102) = "À"

                ' Most of SAT's letters run in Latin-1 order. "Ô" to "Ü" cover ਹ to ਜ in slots 107
                ' to 115, "Þ" is ਝ in 116, and "ß" to "ó" cover ਞ to ੜ in 117 to 137.
                ms(103) = "ú" : ms(104) = "Á" : ms(105) = "Â" : ms(106) = "Ã" : ms(107) = "Ô" : ms(108) = "Õ" : ms(109) = "Ö" : ms(110) = "×" : ms(111) = "Ø" : ms(112) = "Ù"
                ms(113) = "Ú" : ms(114) = "Û" : ms(115) = "Ü" : ms(116) = "Þ" : ms(117) = "ß" : ms(118) = "à" : ms(119) = "á" : ms(120) = "â" : ms(121) = "ã" : ms(122) = "ä"
                ms(123) = "å" : ms(124) = "æ" : ms(125) = "ç" : ms(126) = "è" : ms(127) = "é" : ms(128) = "ê" : ms(129) = "ë" : ms(130) = "ì" : ms(131) = "í" : ms(132) = "î"
                ms(133) = "ï" : ms(134) = "ð" : ms(135) = "ñ" : ms(136) = "ò" : ms(137) = "ó"


                ' "°" holds ੁ in both slots 146 and 150, and "È" holds ੂ in 149 and 151. "¹" and
                ' "±" are the other forms, in 147 and 148.
                ms(138) = "Å" : ms(139) = "Ç" : ms(140) = "Æ" : ms(141) = "¯" : ms(142) = "½" : ms(143) = "Ï" : ms(144) = Chr(182) : ms(145) = "Ë" : ms(146) = "°" : ms(147) = "¹"
                ' "¾" and "µ" are the addak ੱ, "º" is the bindi ਂ, and "³" and "¿" are the tippi
                ' ੰ.
                ms(148) = "±" : ms(149) = "È" : ms(150) = "°" : ms(151) = "È" : ms(152) = "¾" : ms(153) = "µ" : ms(154) = "µ" : ms(155) = "º" : ms(156) = "³" : ms(157) = "¿"


                ' "n" is SAT's glyph for ☬ (slot 159). "Ó" gives "’" here and again in slot 182.
                ms(158) = "Î" : ms(159) = "n" : ms(160) = "Ó"


                ms(161) = ":" : ms(162) = "(*)"
                ' "Í" gives the danda ।, and "¨" gives ॥ here and in slot 194.
                ms(163) = "Í"
                ms(164) = "¨"

                ' "M" gives "$", and "[" and "]" give "{" and "}". "T" and "U" both give a
                ' straight double quote, and "U" fills slot 183 with the same output.
                ms(165) = "!" : ms(166) = "#" : ms(167) = "M" : ms(168) = "%" : ms(169) = "(" : ms(170) = ")" : ms(171) = "," : ms(172) = "." : ms(173) = "/"
                ms(174) = "?" : ms(175) = "[" : ms(176) = "]" : ms(177) = ";" : ms(178) = ":" : ms(179) = "T" : ms(180) = "U" : ms(181) = "Ò"

                ms(182) = "Ó"

                ' "&" gives ×, and "÷" passes through as ÷. "..." is three periods in both SAT and
                ' Unicode. "ý" gives ੴ in slots 191 and 192, as it does in 75.
                ms(183) = "U" : ms(184) = "-" : ms(185) = "=" : ms(186) = "*" : ms(187) = "+" : ms(188) = "&"
                ms(189) = "÷" : ms(190) = "..." : ms(191) = "ý" : ms(192) = "ý" : ms(193) = "¿" : ms(194) = "¨"
            ' ASS repeats GGL except in a few slots. Its digits invert AL's: ASCII digits in 82 to
            ' 91 become Gurmukhi digits, and "ñ" to "ú" in 92 to 101 become ASCII.
            Case "ASS"
                ' Apart from slots 92 to 101, ASS differs from GGL only in slots 25, 150, 160, 182
                ' and 183. It holds "ÅÆ" with no trailing space in 25, "¨" in 150, "*" in 160 and
                ' 182, and a straight quote in 183.
                ms(0) = "ASS"
                ms(1) = "U[A"
                ms(2) = "U[" : ms(3) = "JzFFh" : ms(4) = "JzFh"
                ms(5) = "JˆFFh" : ms(6) = "JˆFh"
                ms(7) = "JAFFh"
                ms(8) = "JAFh"

                ms(9) = "ˆFFh" : ms(10) = "ˆFh"
                ms(11) = "AFFh" : ms(12) = "AFh"
                ms(13) = "zFFh" : ms(14) = "zFh"


                ms(15) = "§"
                ms(16) = "="
                ms(17) = "Ï"

                ms(18) = "-"
                ms(19) = "-"


                ms(20) = "B{z"
                ms(21) = "ƒ"
                ms(22) = "T[A"
                ms(23) = "nK"
                ms(24) = "ÅÆ"
                ms(25) = "ÅÆ"
                ms(26) = "e®" : ms(27) = "e®"
                ms(28) = "eq"
                ms(29) = "Jh"
                ms(30) = "J/" : ms(31) = "J/"


                ms(32) = "P" : ms(33) = "\" : ms(34) = "}"
                ms(35) = "I" : ms(36) = "|" : ms(37) = "+"

                ms(38) = "hA" : ms(39) = "K" : ms(40) = "T["
                ms(41) = "T{" : ms(42) = "T{" : ms(43) = "nK"
                ms(44) = "nk" : ms(45) = "n""" : ms(46) = "n?"
                ms(47) = "fJ" : ms(48) = "j?" : ms(49) = "u["
                ms(50) = "E[" : ms(51) = "W"
                ms(52) = "bµ" : ms(53) = "b[" : ms(54) = "b{"
                ms(55) = ";a" : ms(56) = "ya" : ms(57) = "ra"
                ms(58) = "ia" : ms(59) = "ca" : ms(60) = "ba"
                ms(61) = "ba"

                ms(62) = "'[" : ms(63) = "['"

                ms(64) = "Q" : ms(65) = "ç" : ms(66) = "†"
                ms(67) = "œ" : ms(68) = "˜" : ms(69) = "Î"

                ms(70) = "q" : ms(71) = "®" : ms(72) = "_"
                ms(73) = "*" : ms(74) = "_" : ms(75) = "å"
                ms(76) = "¡" : ms(77) = "±" : ms(78) = "F~"
                ms(79) = "Fz"

                ms(80) = "Å" : ms(81) = "Æ"


                ms(82) = "1" : ms(83) = "2" : ms(84) = "3" : ms(85) = "4" : ms(86) = "5"
                ms(87) = "6" : ms(88) = "7" : ms(89) = "8" : ms(90) = "9" : ms(91) = "0"

                ' "ñ" to "ú" are the glyphs AL keeps in slots 82 to 91, but here they yield ASCII
                ' digits.
                ms(92) = "ñ" : ms(93) = "ò" : ms(94) = "ó" : ms(95) = "ô" : ms(96) = "õ"
                ms(97) = "ö" : ms(98) = "÷" : ms(99) = "ø" : ms(100) = "ù" : ms(101) = "ú"


                ms(102) = "T" : ms(103) = "U" : ms(104) = "n" : ms(105) = "J" : ms(106) = ";"
                ms(107) = "j" : ms(108) = "e" : ms(109) = "y" : ms(110) = "r" : ms(111) = "x"

                ms(112) = "C" : ms(113) = "u" : ms(114) = "S" : ms(115) = "i" : ms(116) = "M"
                ms(117) = "R" : ms(118) = "N" : ms(119) = "m" : ms(120) = "v" : ms(121) = "Y"

                ms(122) = "D" : ms(123) = "s" : ms(124) = "E" : ms(125) = "d" : ms(126) = "X"
                ms(127) = "B" : ms(128) = "g" : ms(129) = "c" : ms(130) = "p" : ms(131) = "G"

                ms(132) = "w" : ms(133) = ":" : ms(134) = "o" : ms(135) = "b" : ms(136) = "t"
                ms(137) = "V" : ms(138) = "k" : ms(139) = "f" : ms(140) = "h" : ms(141) = "'"
                ms(142) = """" : ms(143) = """" : ms(144) = "/" : ms(145) = "?" : ms(146) = "["
                ms(147) = "[" : ms(148) = "{" : ms(149) = "{"

                ms(150) = "¨" : ms(151) = "¨" : ms(152) = "~"
                ms(153) = "Z" : ms(154) = "Z" : ms(155) = "A" : ms(156) = "z" : ms(157) = "µ"
                ms(158) = "F" : ms(159) = "Ç" : ms(160) = "*" : ms(161) = "Ú" : ms(162) = "a"

                ms(163) = "." : ms(164) = "]" : ms(165) = "`" : ms(166) = "«" : ms(167) = "»"
                ms(168) = "#" : ms(169) = "(" : ms(170) = ")" : ms(171) = "," : ms(172) = "H"
                ms(173) = "$" : ms(174) = "<" : ms(175) = "(" : ms(176) = ")" : ms(177) = "l"
                ms(178) = "L" : ms(179) = "@" : ms(180) = "@" : ms(181) = "‘" : ms(182) = "*"


                ms(183) = """" : ms(184) = "^" : ms(185) = "&" : ms(186) = "!" : ms(187) = "O"
                ms(188) = "%" : ms(189) = "‹" : ms(190) = "…"

                ms(191) = "Å" : ms(192) = "Æ" : ms(193) = "µ" : ms(194) = "Ò"

            ' GAK repeats AL except in a few slots. ੴ is "<" and ">" in 80 and 81 as well as in
            ' 191 and 192, and ASCII digits fill both digit ranges, as in GGL.
            Case "GAK"

                ' Beyond the ੴ and digit slots, GAK also differs from AL in slot 154, which
                ' repeats "~" from 153 where AL has "¤". Both slots give ੱ.
                ms(0) = "GAK"
                ms(1) = "EuN"
                ms(2) = "Eu"
                ms(3) = "eMØØI"
                ms(4) = "eMØI"
                ms(5) = "eˆØØI"
                ms(6) = "eˆØI"
                ms(7) = "eNØØI"
                ms(8) = "eNØI"
                ms(9) = "ˆØØI"
                ms(10) = "ˆØI"
                ms(11) = "NØØI"
                ms(12) = "NØI"
                ms(13) = "MØØI"
                ms(14) = "MØI"

                ms(15) = "§"
                ms(16) = "´"
                ms(17) = "Ï"

                ms(18) = "@"
                ms(19) = "@"

                ms(20) = "nUM"
                ms(21) = "ƒ"
                ms(22) = "auN"
                ms(23) = "AW"
                ms(24) = "<>"
                ms(25) = "ÅÆ"
                ms(26) = "k®"
                ms(27) = "k®"
                ms(28) = "kR"
                ms(29) = "eI"
                ms(30) = "ey"
                ms(31) = "ey"

                ms(32) = "S"
                ms(33) = "^"
                ms(34) = "Z"
                ms(35) = "z"
                ms(36) = "&"
                ms(37) = "L"
                ms(38) = "IN"
                ms(39) = "W"
                ms(40) = "au"
                ms(41) = "aU"

                ms(42) = "aU"
                ms(43) = "AW"
                ms(44) = "Aw"
                ms(45) = "AO"
                ms(46) = "AY"

                ms(47) = "ie"
                ms(48) = "hY"

                ms(49) = "cu"
                ms(50) = "Qu"
                ms(51) = "ru"
                ms(52) = "lM"
                ms(53) = "lu"
                ms(54) = "lU"

                ms(55) = "sæ"
                ms(56) = "Kæ"
                ms(57) = "gæ"
                ms(58) = "jæ"
                ms(59) = "Pæ"
                ms(60) = "læ"
                ms(61) = "læ"


                ms(62) = "ou"
                ms(63) = "uo"

                ms(64) = "H"
                ms(65) = "ç"
                ms(66) = "†"
                ms(67) = "œ"
                ms(68) = "˜"
                ms(69) = "Î"
                ms(70) = "R"
                ms(71) = "®"
                ms(72) = "Í"
                ms(73) = "'"
                ms(74) = "Í"
                ms(75) = "å"
                ms(76) = "¡"
                ms(77) = "±"
                ms(78) = "Ø`"
                ms(79) = "ØM"
                ' With "<" and ">" in 80 and 81 as well as in 191 and 192, each of these pairs of
                ' slots holds the same glyph and the same ੴ output.
                ms(80) = "<"
                ms(81) = ">"

                ms(82) = "1"
                ms(83) = "2"
                ms(84) = "3"
                ms(85) = "4"
                ms(86) = "5"
                ms(87) = "6"
                ms(88) = "7"
                ms(89) = "8"
                ms(90) = "9"
                ms(91) = "0"

                ms(92) = "1"
                ms(93) = "2"
                ms(94) = "3"
                ms(95) = "4"
                ms(96) = "5"
                ms(97) = "6"
                ms(98) = "7"
                ms(99) = "8"
                ms(100) = "9"
                ms(101) = "0"

                ms(102) = "a"
                ms(103) = "E"
                ms(104) = "A"
                ms(105) = "e"
                ms(106) = "s"
                ms(107) = "h"
                ms(108) = "k"
                ms(109) = "K"
                ms(110) = "g"
                ms(111) = "G"

                ms(112) = "|"
                ms(113) = "c"
                ms(114) = "C"
                ms(115) = "j"
                ms(116) = "J"
                ms(117) = "\"
                ms(118) = "t"
                ms(119) = "T"
                ms(120) = "f"
                ms(121) = "F"

                ms(122) = "x"
                ms(123) = "q"
                ms(124) = "Q"
                ms(125) = "d"
                ms(126) = "D"
                ms(127) = "n"
                ms(128) = "p"
                ms(129) = "P"
                ms(130) = "b"
                ms(131) = "B"

                ms(132) = "m"
                ms(133) = "X"
                ms(134) = "r"
                ms(135) = "l"
                ms(136) = "v"
                ms(137) = "V"
                ms(138) = "w"
                ms(139) = "i"
                ms(140) = "I"
                ms(141) = "o"
                ms(142) = "O"

                ms(143) = "O"
                ms(144) = "y"
                ms(145) = "Y"
                ms(146) = "u"
                ms(147) = "u"
                ms(148) = "U"
                ms(149) = "U"

                ms(150) = "ü"
                ms(151) = "¨"
                ms(152) = "`"
                ms(153) = "~"
                ms(154) = "~"
                ms(155) = "N"
                ms(156) = "M"
                ms(157) = "µ"
                ms(158) = "Ø"
                ms(159) = "Ç"
                ms(160) = "’"
                ms(161) = "Ú"
                ms(162) = "æ"
                ms(163) = "["
                ms(164) = "]"
                ms(165) = "!"
                ms(166) = "#"
                ms(167) = "$"
                ms(168) = "%"
                ms(169) = "("
                ms(170) = ")"
                ms(171) = ","
                ms(172) = "."
                ms(173) = "/"
                ms(174) = "?"
                ms(175) = "{"
                ms(176) = "}"
                ms(177) = ";"
                ms(178) = ":"
                ms(179) = """"
                ms(180) = """"
                ms(181) = "‘"
                ms(182) = "’"
                ms(183) = """"
                ms(184) = "_"
                ms(185) = "="
                ms(186) = "*"
                ms(187) = "+"
                ms(188) = "¿"
                ms(189) = "‹"
                ms(190) = "…"
                ms(191) = "<"
                ms(192) = ">"
                ms(193) = "µ"
                ms(194) = "Ò"

            ' As a source, Unicode uses the same slot numbers, but several slots share one output:
            ' ੴ appears in seven slots, and ੁ in 146, 147 and 150. Going from Unicode, a single
            ' sequence therefore has more than one candidate slot.
            Case "Unicode"
                ms(0) = "Unicode"
                ' The ChrW values used in this case, including those in slots 62 and 76, lie in
                ' the Unicode Private Use Area. That area assigns them no standard character, so
                ' how they display depends on the font.
                ms(1) = "ਓਂ" & ChrW(&HF02C) : ms(2) = "ਓ" & ChrW(&HF02C)
                ms(3) = "ਈ" & ChrW(&HF034) : ms(4) = "ਈ" & ChrW(&HF034)
                ms(5) = "ਈ" & ChrW(&HF03D) : ms(6) = "ਈ" & ChrW(&HF03D)
                ms(7) = "ਈ" & ChrW(&HF03D)
                ms(8) = "ਈ" & ChrW(&HF03D)

                ms(9) = "ੀ" & ChrW(&HF03D) : ms(10) = "ੀ" & ChrW(&HF03D)
                ms(11) = "ੀ" & ChrW(&HF03D) : ms(12) = "ੀ" & ChrW(&HF03D)
                ms(13) = "ੀ" & ChrW(&HF034) : ms(14) = "ੀ" & ChrW(&HF034)

                ' These outputs build conjuncts with the virama ੍. Slot 15 is virama, ਹ and ੂ, and
                ' 16 and 17 are virama plus ਯ, written twice.
                ms(15) = "੍ਹੂ"
                ms(16) = "੍ਯ੍ਯ"
                ms(17) = "੍ਯ੍ਯ"

                ms(18) = "੍ਹ੍ਹ"
                ms(19) = "੍ਹ੍ਹ"

                ' Slots 20 and 21 are ਨ, ੂ and ੰ: three code points for one legacy sequence or one
                ' legacy glyph.
                ms(20) = "ਨੂੰ"
                ms(21) = "ਨੂੰ"

                ' Slots 22 and 23 join a letter with the bindi ਂ. Slot 43 repeats the ਆਂ of 23.
                ms(22) = "ਉਂ"
                ms(23) = "ਆਂ"
                ms(24) = "ੴ"
                ms(25) = "ੴ"
                ' Slots 26 to 28 all give ਕ, the virama and ਰ.
                ms(26) = "ਕ੍ਰ" : ms(27) = "ਕ੍ਰ" : ms(28) = "ਕ੍ਰ"
                ms(29) = "ਈ"
                ms(30) = "ਏ" : ms(31) = "ਏ"


                ms(32) = "ਸ਼" : ms(33) = "ਖ਼" : ms(34) = "ਗ਼"
                ms(35) = "ਜ਼" : ms(36) = "ਫ਼" : ms(37) = "ਲ਼"


                ' Slots 38 and 39 are a vowel sign plus the bindi, with no base letter.
                ms(38) = "ੀਂ" : ms(39) = "ਾਂ" : ms(40) = "ਉ"
                ms(41) = "ਊ" : ms(42) = "ਊ" : ms(43) = "ਆਂ"
                ms(44) = "ਆ" : ms(45) = "ਔ" : ms(46) = "ਐ"
                ms(47) = "ਇ"


                ' Slots 48 to 54 each pair a consonant with a vowel sign or the tippi, so each
                ' output is two code points.
                ms(48) = "ਹੈ" : ms(49) = "ਚੁ" : ms(50) = "ਥੁ"

                ms(51) = "ਰੁ" : ms(52) = "ਲੰ" : ms(53) = "ਲੁ"
                ms(54) = "ਲੂ"
                ms(55) = "ਸ਼" : ms(56) = "ਖ਼" : ms(57) = "ਗ਼"
                ms(58) = "ਜ਼" : ms(59) = "ਫ਼" : ms(60) = "ਲ਼"
                ms(61) = "ਲ਼"

                ms(62) = ChrW(&HF02B) : ms(63) = ChrW(&HF02B)


                ' Slots 64 to 74 become subjoined consonants, written as a virama followed by the
                ' letter, such as ੍ਰ in 70 and 71.
                ms(64) = "੍ਹ" : ms(65) = "੍ਚ" : ms(66) = "੍ਟ" : ms(67) = "੍ਤ"
                ms(68) = "੍ਨ" : ms(69) = "੍ਯ" : ms(70) = "੍ਰ"
                ms(71) = "੍ਰ" : ms(72) = "੍ਵ" : ms(73) = "'"
                ms(74) = "੍ਵ"

                ms(75) = "ੴ"
                ' The ੱ and ੰ in slots 78 and 79 match the outputs of 152 and 156.
                ms(76) = ChrW(&HF035) : ms(77) = "+_" : ms(78) = "ੱ" : ms(79) = "ੰ"


                ' Slots 82 to 91 hold the Gurmukhi digits ੧ to ੯ and then ੦, while 92 to 101 keep
                ' ASCII. Which range a source fills therefore decides the script of its digits.
                ms(80) = "ੴ" : ms(81) = "ੴ" : ms(82) = "੧"
                ms(83) = "੨" : ms(84) = "੩" : ms(85) = "੪"
                ms(86) = "੫" : ms(87) = "੬" : ms(88) = "੭"
                ms(89) = "੮" : ms(90) = "੯" : ms(91) = "੦"


                ms(92) = "1" : ms(93) = "2" : ms(94) = "3"
                ms(95) = "4" : ms(96) = "5" : ms(97) = "6"
                ms(98) = "7" : ms(99) = "8" : ms(100) = "9"
                ms(101) = "0"


                ' The letters run ੳ, ਓ, ਅ, ੲ and then the consonants from ਸ and ਹ through ੜ, with
                ' the letter ਓ in slot 103 between the carriers.
                ms(102) = "ੳ" : ms(103) = "ਓ" : ms(104) = "ਅ"
                ms(105) = "ੲ" : ms(106) = "ਸ" : ms(107) = "ਹ"
                ms(108) = "ਕ" : ms(109) = "ਖ" : ms(110) = "ਗ"
                ms(111) = "ਘ"
                ms(112) = "ਙ" : ms(113) = "ਚ" : ms(114) = "ਛ"
                ms(115) = "ਜ" : ms(116) = "ਝ" : ms(117) = "ਞ"

                ms(118) = "ਟ" : ms(119) = "ਠ" : ms(120) = "ਡ"
                ms(121) = "ਢ" : ms(122) = "ਣ" : ms(123) = "ਤ"
                ms(124) = "ਥ" : ms(125) = "ਦ" : ms(126) = "ਧ"
                ms(127) = "ਨ"
                ms(128) = "ਪ" : ms(129) = "ਫ" : ms(130) = "ਬ"
                ms(131) = "ਭ" : ms(132) = "ਮ" : ms(133) = "ਯ"

                ms(134) = "ਰ" : ms(135) = "ਲ" : ms(136) = "ਵ"
                ms(137) = "ੜ"
                ' Slots 138 to 151 are vowel signs, and 152 to 157 are the addak and nasal marks.
                ' The repeats (ੁ at 146, 147 and 150, ੂ at 148, 149 and 151) let a source supply
                ' two or three glyph forms of one sign.
                ms(138) = "ਾ" : ms(139) = "ਿ" : ms(140) = "ੀ"
                ms(141) = "ੋ" : ms(142) = "ੌ" : ms(143) = "ੌ"
                ms(144) = "ੇ" : ms(145) = "ੈ" : ms(146) = "ੁ"
                ms(147) = "ੁ"
                ms(148) = "ੂ" : ms(149) = "ੂ" : ms(150) = "ੁ"
                ms(151) = "ੂ"

                ' ੱ fills slots 152 to 154, and ੰ fills 156 and 157 as well as 79 and 193.
                ms(152) = "ੱ" : ms(153) = "ੱ" : ms(154) = "ੱ"

                ms(155) = "ਂ" : ms(156) = "ੰ" : ms(157) = "ੰ"

                ms(158) = "(*)"

                ' ☬ in slot 159 is a standard Unicode symbol from outside the Gurmukhi block. ਃ is
                ' the visarga, and ਼ is the nukta.
                ms(159) = "☬" : ms(160) = "’" : ms(161) = "ਃ" : ms(162) = "਼"

                ' The dandas । and ॥ are Devanagari code points that Gurmukhi text shares. The
                ' ASCII punctuation from slot 165 on mostly passes through unchanged.
                ms(163) = "।" : ms(164) = "॥" : ms(165) = "!" : ms(166) = "#" : ms(167) = "$"
                ms(168) = "%" : ms(169) = "(" : ms(170) = ")" : ms(171) = "," : ms(172) = "."
                ms(173) = "/" : ms(174) = "?" : ms(175) = "{" : ms(176) = "}" : ms(177) = ";"
                ms(178) = ":" : ms(179) = """" : ms(180) = """" : ms(181) = "‘" : ms(182) = "’"
                ' Slot 184 is a hyphen, and 188 and 189 are the signs × and ÷.
                ms(183) = """" : ms(184) = "-" : ms(185) = "=" : ms(186) = "*" : ms(187) = "+"
                ms(188) = "×" : ms(189) = "÷" : ms(190) = "..." : ms(191) = "ੴ" : ms(192) = "ੴ"
                ' The ੰ in slot 193 and the ॥ in 194 repeat the outputs of 156 and 164.
                ms(193) = "ੰ" : ms(194) = "॥"
        End Select
    End Sub
End Class
