''' <summary>
''' Matches the search box text against fixed unit and figure names and moves the main form's
''' selections to the match. Its only state is the keys and the last normalised query.
''' </summary>
Public Class ClassSearch
    ''' <summary>
    ''' The number in each name pairs the key with the block in CompareSearch that tests it, and the
    ''' blocks run in ascending number. Moving a key to another number changes both what it selects
    ''' and which other matches it overrides. The fields are public, so any holder of the instance
    ''' can change a key between calls.
    ''' </summary>
    Public iVal0, iVal1, iVal2, iVal3, iVal4, iVal5, iVal6, iVal7, iVal8, iVal9, iVal10, iVal11, iVal12, iVal13, iVal14, iVal15, iVal16,
           iVal17, iVal18, iVal19, iVal20, iVal21, iVal22, iVal23, iVal24, iVal25, iVal26, iVal27, iVal28, iVal29, iVal30, iVal31, iVal32,
           iVal33, iVal34, iVal35, iVal36, iVal37, iVal38, iVal39, iVal40, iVal41, iVal42, iVal43, iVal44, iVal45, iVal46, iVal47, iVal48,
           iVal49, iVal50, iVal51, iVal52, iVal53, iVal54, iVal55, iVal56, iVal57, iVal58, iVal59, iVal60, iVal61, iVal62, iVal63, iVal64,
           iVal65, iVal66, iVal67, iVal68, iVal69, iVal70, iVal71, iVal72, iVal73, iVal74, iVal75, iVal76, iVal77, iVal78, iVal79, iVal80,
           iVal81, iVal82, iVal83, iVal84, iVal85, iVal86, iVal87, iVal88, iVal89, iVal90, iVal91, iVal92, iVal93, iVal94, iVal95, iVal96,
           iVal97, iVal98, iVal99, iVal100, iVal101, iVal102, iVal103, iVal104, iVal105, iVal106, iVal107, iVal108, iVal109, iVal110, iVal111, iVal112,
           iVal113, iVal114, iVal115, iVal116, iVal117, iVal118, iVal119, iVal120, iVal121, iVal122, iVal123, iVal124, iVal125, iVal126, iVal127, iVal128,
           iVal129, iVal130, iVal131, iVal132, iVal133, iVal134, iVal135, iVal136, iVal137, iVal138, iVal139, iVal140, iVal141, iVal142, iVal143, iVal144,
           iVal145, iVal146, iVal147, iVal148, iVal149, iVal150, iVal151, iVal152, iVal153, iVal154, iVal155, iVal156, iVal157, iVal158, iVal159, iVal160,
           iVal161, iVal162, iVal163, iVal164, iVal165, iVal166, iVal167, iVal168, iVal169, iVal170, iVal171, iVal172, iVal173, iVal174, iVal175, iVal176,
           iVal177, iVal178, iVal179, iVal180, iVal181, iVal182, iVal183, iVal184, iVal185, iVal186, iVal187, iVal188, iVal189, iVal190, iVal191, iVal192,
           iVal193, iVal194, iVal195, iVal196, iVal197, iVal198, iVal199, iVal200, iVal201, iVal202, iVal203, iVal204, iVal205, iVal206, iVal207, iVal208,
           iVal209, iVal210, iVal211, iVal212, iVal213, iVal214, iVal215, iVal216, iVal217, iVal218, iVal219, iVal220, iVal221, iVal222, iVal223, iVal224,
           iVal225, iVal226, iVal227, iVal228, iVal229, iVal230, iVal231, iVal232, iVal233, iVal234, iVal235, iVal236, iVal237, iVal238, iVal239, iVal240,
           iVal241, iVal242, iVal243, iVal244, iVal245, iVal246, iVal247, iVal248, iVal249, iVal250, iVal251, iVal252, iVal253, iVal254, iVal255, iVal256,
           iVal257, iVal258, iVal259, iVal260, iVal261, iVal262, iVal263, iVal264, iVal265, iVal266, iVal267, iVal268 As String
    ''' <summary>
    ''' Holds the query after normalisation. It is overwritten on each CompareSearch call and keeps
    ''' its value even when nothing matches.
    ''' </summary>
    Public iSearch As String
    ''' <summary>
    ''' Every key must be assigned here. InStr reports a zero-length or Nothing key as found at the
    ''' start position, so such a key would fire its block for every non-empty query.
    ''' </summary>
    Public Sub New()
        ' Keys are matched as whole substrings of the normalised query. Apart from iVal17 and
        ' iVal18 they contain no spaces, and the query keeps its inner spaces, so a multi-word
        ' name matches only when typed run together. "по Цельсию" becomes "ПО ЦЕЛЬСИЮ", which does
        ' not contain "ПОЦЕЛЬСИЮ", and "ЦЕЛЬСИЙ" contains no key at all.
        iVal0 = "ПОЦЕЛЬСИЮ" : iVal1 = "ПОФАРЕНГЕЙТУ" : iVal2 = "ПОКЕЛЬВИНУ" : iVal3 = "ПОРЕОМЮРУ" : iVal4 = "ПОДЕДИЛЮ" : iVal5 = "ПОНЬЮТОНУ"
        ' Рёмер is spelled here with Е, so this key depends on CompareSearch folding Ё to Е.
        ' "ПОРЁМЕРУ" becomes "ПОРЕМЕРУ" and matches. "по Рёмеру" becomes "ПО РЕМЕРУ", keeps its
        ' inner space and does not match. iVal10 contains iVal11, and МИЛЛИГРАММ is tested first,
        ' so the Грамм block has to require it to be absent. КИЛОГРАММ and МИКРОГРАММ also contain
        ' ГРАММ, but they are tested after it and need no such test.
        iVal6 = "ПОРЕМЕРУ" : iVal7 = "ПОРАНКИНУ" : iVal8 = "ПОГУКУ" : iVal9 = "ПОЛЕЙДЕНУ" : iVal10 = "МИЛЛИГРАММ" : iVal11 = "ГРАММ"
        ' iVal16, iVal21 and iVal22 end in lower-case Latin letters. The Text comparison ignores
        ' case, so they still match the upper-cased query, but only when the query carries that
        ' suffix, as in "УНЦИЯOZ". iVal17 and iVal18 are the only keys with a space, and "ФУНТ" on
        ' its own contains neither of them.
        iVal12 = "КИЛОГРАММ" : iVal13 = "ЦЕНТНЕР" : iVal14 = "ТОННА" : iVal15 = "ПУД" : iVal16 = "УНЦИЯoz" : iVal17 = "АНГЛИЙСКИЙ ФУНТ" : iVal18 = "РУССКИЙ ФУНТ"
        ' Neither КАРАТ nor the Гран key occurs inside another key, and neither contains one, so
        ' those queries select only their own unit. Each prefixed time key on this line and the
        ' next contains iVal26, "СЕКУНДЫ". The Секунды block is tested after all three, which is
        ' why it is skipped whenever iVal23, iVal24 or iVal25 is present; otherwise it would
        ' replace their unit.
        iVal19 = "КАРАТ" : iVal20 = "МИКРОГРАММ" : iVal21 = "ДРАХМАdr" : iVal22 = "ГРАНgr" : iVal23 = "НАНОСЕКУНДЫ" : iVal24 = "МИКРОСЕКУНДЫ"
        iVal25 = "МИЛЛИСЕКУНДЫ"
        ' СУТКИ occurs inside the per-day keys of the angular, volume-flow and mass-flow sections,
        ' which are all tested later, so such a query first lands on Время / Сутки and is then
        ' moved on. ЧАСЫ, МИНУТЫ, НЕДЕЛИ and ГОДЫ occur in no other key, because the rate keys use
        ' the forms ЧАС, МИНУТУ, НЕДЕЛЮ and ГОД. "ОБОРОТВНЕДЕЛЮ", for example, never reaches the
        ' Недели block.
        iVal26 = "СЕКУНДЫ" : iVal27 = "МИНУТЫ" : iVal28 = "ЧАСЫ" : iVal29 = "СУТКИ" : iVal30 = "НЕДЕЛИ" : iVal31 = "ГОДЫ" : iVal32 = "ВЕКА"
        iVal33 = "ТЫСЯЧЕЛЕТИЯ" : iVal34 = "МЕСЯЦЫ" : iVal35 = "КВАРТАЛЫ" : iVal36 = "БИТ" : iVal37 = "БАЙТ" : iVal38 = "КИЛОБАЙТ" : iVal39 = "МЕГАБАЙТ"
        iVal40 = "ГИГАБАЙТ" : iVal41 = "ТЕРАБАЙТ" : iVal42 = "КИЛОБИТ" : iVal43 = "МЕГАБИТ" : iVal44 = "ГИГАБИТ" : iVal45 = "ТЕРАБИТ" : iVal46 = "ПЕТАБИТ"
        ' МЕТР occurs in many more keys than the length units, for example КВАДРАТНЫЙМЕТР,
        ' КУБИЧЕСКИЙМЕТР, МЕТРВСЕКУНДУ, МЕТРВОДЯНОГОСТОЛБА, ЛОШАДИНАЯСИЛАМЕТР, НЬЮТОНМЕТР and
        ' ДИНАМЕТР. Its block excludes only iVal49 and iVal50, so each other key that contains it
        ' briefly selects Расстояние / Метр. Every such key is tested after the Метр block, which
        ' is what lets it still decide the result.
        iVal47 = "ПЕТАБАЙТ" : iVal48 = "ЭКСАБИТ" : iVal49 = "МИЛЛИМЕТР" : iVal50 = "САНТИМЕТР" : iVal51 = "МЕТР" : iVal52 = "КИЛОМЕТР" : iVal53 = "ДЮЙМ"
        ' ФУТ, ЯРД and МИКРОН are also part of later keys. ФУТ appears in the square, per-minute,
        ' acceleration, cubic, cubic-flow and torque keys built on it. ЯРД appears in
        ' "СЕКУНДАНАСТОЯРДОВ" and in the two per-cubic-yard density keys. МИКРОН begins
        ' "МИКРОНЬЮТОН". Each of those blocks is tested later, so the Расстояние choice such a
        ' query causes is replaced. МИЛЯ is likewise part of the mile speed, area and acceleration
        ' keys.
        iVal54 = "ФУТ" : iVal55 = "ЯРД" : iVal56 = "МИЛЯ" : iVal57 = "МОРСКАЯМИЛЯ" : iVal58 = "ВЕРСТА" : iVal59 = "СВЕТОВОЙГОД" : iVal60 = "МИКРОН"
        iVal61 = "НАНОМЕТР" : iVal62 = "МИЛЛИМЕТРКВ" : iVal63 = "КВАДРАТНЫЙСАНТИМЕТР" : iVal64 = "КВАДРАТНЫЙДЕЦИМЕТР" : iVal65 = "КВАДРАТНЫЙМЕТР"
        ' БАРН begins with iVal101, "БАР", and the pressure section runs after the area section.
        ' The Бар block therefore requires iVal70 to be absent; without that test "БАРН" would end
        ' on Давление / Бар. АРСОТКА, ГЕКТАР and ДЕКАР neither contain another key nor occur
        ' inside one.
        iVal66 = "КВАДРАТНЫЙКИЛОМЕТР" : iVal67 = "ГЕКТАР" : iVal68 = "ДЕКАР" : iVal69 = "АРСОТКА" : iVal70 = "БАРН" : iVal71 = "АКР" : iVal72 = "КВАДРАТНАЯМИЛЯ"
        iVal73 = "КВАДРАТНЫЙФУТ" : iVal74 = "КВАДРАТНЫЙДЮЙМ" : iVal75 = "КИЛОМЕТРВСЕКУНДУ" : iVal76 = "МЕТРВСЕКУНДУ" : iVal77 = "КИЛОМЕТРВЧАС"
        iVal78 = "МИЛЯВСЕКУНДУ" : iVal79 = "МИЛЯВЧАС" : iVal80 = "МОРСКАЯМИЛЯВЧАС" : iVal81 = "МИНУТАНАКИЛОМЕТР" : iVal82 = "СЕКУНДАНАКИЛОМЕТР"
        iVal83 = "МИНУТАНАМИЛЮ" : iVal84 = "СЕКУНДАНАМИЛЮ" : iVal85 = "СЕКУНДАНАСТОЯРДОВ" : iVal86 = "МЕТРВМИНУТУ" : iVal87 = "ФУТВМИНУТУ" : iVal88 = "КУБИЧЕСКИЙКИЛОМЕТР"
        ' Every КУБИЧЕСКИЙ key on this line contains МЕТР, and two of them also contain САНТИМЕТР
        ' or МИЛЛИМЕТР, so these queries pass through Расстояние before reaching Объем. They also
        ' contain КУБ. The Куб figure block sets them aside by testing for the literal text
        ' "КУБИЧЕСКИЙ", not for any of these fields, so renaming these keys does not change that
        ' test.
        iVal89 = "КУБИЧЕСКИЙМЕТР" : iVal90 = "КУБИЧЕСКИЙДЕЦИМЕТР" : iVal91 = "КУБИЧЕСКИЙСАНТИМЕТР" : iVal92 = "КУБИЧЕСКИЙМИЛЛИМЕТР" : iVal93 = "ГЕКТОЛИТР"
        iVal94 = "ДЕКАЛИТР" : iVal95 = "ЛИТР" : iVal96 = "ДЕЦИЛИТР" : iVal97 = "САНТИЛИТР" : iVal98 = "МИЛЛИЛИТР" : iVal99 = "МИКРОЛИТР"
        ' ПИНТАpt follows the pattern of the Унция key: Пинта is selected only when ПИНТА is
        ' directly followed by Latin PT, in any case. The two КИЛОГРАММСИЛЫ pressure keys contain
        ' ГРАММ and КИЛОГРАММ, so they pass through Масса first. They spell СИЛЫ, so they do not
        ' contain КИЛОГРАММСИЛА, and the Сила block leaves them alone.
        iVal100 = "ПИНТАpt" : iVal101 = "БАР" : iVal102 = "ПАСКАЛЬ" : iVal103 = "КИЛОПАСКАЛЬ" : iVal104 = "МЕГАПАСКАЛЬ" : iVal105 = "КИЛОГРАММСИЛЫКВСМ"
        ' Both atmosphere keys end in СФЕРА, iVal254. This is why the Сфера figure block tests for
        ' iVal107 and iVal108; without those tests "ФИЗИЧЕСКАЯАТМОСФЕРА" would end on tab 2 with
        ' Сфера chosen instead of Давление. МИЛЛИМЕТРРТСТОЛБА contains МИЛЛИМЕТР and passes
        ' through Расстояние first.
        iVal106 = "КИЛОГРАММСИЛЫКВМ" : iVal107 = "ФИЗИЧЕСКАЯАТМОСФЕРА" : iVal108 = "ТЕХНИЧЕСКАЯАТМОСФЕРА" : iVal109 = "МИЛЛИМЕТРРТСТОЛБА"
        ' ФУНТСИЛАКВДЮЙМ contains both ДЮЙМ and ФУНТСИЛА. The Фунт-сила block is tested after it
        ' and excludes it by field; the earlier Дюйм choice is simply overwritten. ВАТТ occurs
        ' inside КИЛОВАТТ, МЕГАВАТТ, КИЛОВАТТЧАС, ВАТТЧАС and ВАТТСЕКУНДА, and every one of those
        ' is tested after the Ватт block.
        iVal110 = "МЕТРВОДЯНОГОСТОЛБА" : iVal111 = "ФУНТСИЛАКВДЮЙМ" : iVal112 = "САНТИМЕТРРТСТОЛБА" : iVal113 = "ДЮЙМРТСТОЛБА" : iVal114 = "ВАТТ"
        iVal115 = "КИЛОВАТТ" : iVal116 = "МЕГАВАТТ" : iVal117 = "ЛОШАДИНАЯСИЛАМЕТР" : iVal118 = "ЛОШАДИНАЯСИЛААНГЛ" : iVal119 = "КИЛОГРАММСИЛАМС"
        ' ЭРГВСЕКУНДУ contains ЭРГ, and the two ДЖОУЛЬ rate keys contain ДЖОУЛЬ. The energy blocks
        ' for Эрг and Джоуль are tested after these and exclude them by field, so Мощность stays.
        ' The КИЛОКАЛОРИЙ and ГИГАКАЛОРИЙ keys end in ИЙ, so they contain neither КИЛОКАЛОРИЯ nor
        ' КАЛОРИЯ and do not fire the Энергия calorie blocks.
        iVal120 = "ЭРГВСЕКУНДУ" : iVal121 = "ДЖОУЛЬВСЕКУНДУ" : iVal122 = "ДЖОУЛЬВЧАС" : iVal123 = "КИЛОКАЛОРИЙВСЕКУНДУ" : iVal124 = "КИЛОКАЛОРИЙВЧАС"
        iVal125 = "ГИГАКАЛОРИЙВСЕКУНДУ" : iVal126 = "ГИГАКАЛОРИЙВЧАС" : iVal127 = "КИЛОГРАММНАКУБОМЕТР" : iVal128 = "ГРАММНАКУБОМЕТР"
        ' Every key on this line contains ГРАММ. ГРАММНАКУБОМЕТР, ГРАММНАЛИТР and ГРАММНАКУБСМ
        ' each occur inside both their КИЛО and their МИЛЛИ forms. Their blocks exclude only the
        ' КИЛО form, which is tested before them; the МИЛЛИ form is tested afterwards and
        ' overwrites. The КУБОМЕТР and КУБСМ keys also contain the text НАКУБ, which the Куб
        ' figure block checks for.
        iVal129 = "МИЛЛИГРАММНАКУБОМЕТР" : iVal130 = "КИЛОГРАММНАЛИТР" : iVal131 = "ГРАММНАЛИТР" : iVal132 = "МИЛЛИГРАММНАЛИТР" : iVal133 = "КИЛОГРАММНАКУБСМ"
        iVal134 = "ГРАММНАКУБСМ" : iVal135 = "МИЛЛИГРАММНАКУБСМ" : iVal136 = "ГРАММНАМИЛЛИЛИТР" : iVal137 = "МИЛЛИГРАММНАМЛ" : iVal138 = "ФУНТЫНАКУБЯРД"
        ' МЕТРСЕКВКВ occurs inside КИЛОМЕТРСЕКВКВ and МИЛЛИМЕТРСЕКВКВ, and its block excludes only
        ' the first. None of the acceleration keys contains СЕКУНДЫ, СЕКУНДА or СЕКУНДУ, so they
        ' fire no time or speed block. МИЛЯСЕКВКВ does contain МИЛЯ.
        iVal139 = "УНЦИИНАКУБЯРД" : iVal140 = "КИЛОМЕТРСЕКВКВ" : iVal141 = "МЕТРСЕКВКВ" : iVal142 = "МИЛЛИМЕТРСЕКВКВ" : iVal143 = "МИЛЯСЕКВКВ"
        ' ЗИВЕРТ occurs inside МИКРОЗИВЕРТ and МИЛЛИЗИВЕРТ. Both are tested before it, so the
        ' Зиверт block has to exclude them. БЭР occurs inside МИЛЛИБЭР, and РЕНТГЕН inside
        ' МИКРОРЕНТГЕН and МИЛЛИРЕНТГЕН, under the same arrangement.
        iVal144 = "ФУТСЕКВКВ" : iVal145 = "ДЮЙМСЕКВКВ" : iVal146 = "ГАЛ" : iVal147 = "МИКРОЗИВЕРТ" : iVal148 = "МИЛЛИЗИВЕРТ" : iVal149 = "ЗИВЕРТ"
        ' РАД, iVal156, occurs inside РАДИАН, ГРАД, ГРАДУС and every per-radian and per-degree
        ' rate key. Its block needs no guard, because all of those are tested after it and replace
        ' Радиация / Рад. ГРЕЙ, on the next line, occurs inside МИКРОГРЕЙ here.
        iVal150 = "МИЛЛИБЭР" : iVal151 = "БЭР" : iVal152 = "МИКРОРЕНТГЕН" : iVal153 = "МИЛЛИРЕНТГЕН" : iVal154 = "РЕНТГЕН" : iVal155 = "МИКРОГРЕЙ"
        ' ГРЕЙ occurs inside МИКРОГРЕЙ, МИЛЛИГРЕЙ, САНТИГРЕЙ, ГРЕЙВСИЛА and МИЛЛИГРЕЙВСИЛА. The
        ' Грей block excludes only МИКРОГРЕЙ, the one tested before it; the rest come later and
        ' overwrite. БЕККЕРЕЛЬ likewise occurs inside the three prefixed forms that follow it, all
        ' tested after it.
        iVal156 = "РАД" : iVal157 = "ГРЕЙ" : iVal158 = "МИЛЛИГРЕЙ" : iVal159 = "САНТИГРЕЙ" : iVal160 = "БЕККЕРЕЛЬ" : iVal161 = "КИЛОБЕККЕРЕЛЬ"
        iVal162 = "МЕГАБЕККЕРЕЛЬ" : iVal163 = "ГИГАБЕККЕРЕЛЬ" : iVal164 = "МИКРОКЮРИ" : iVal165 = "МИЛЛИКЮРИ" : iVal166 = "РЕЗЕРФОРД" : iVal167 = "КЮРИ"
        ' ДЖОУЛЬ occurs inside МЕГАДЖОУЛЬ, КИЛОДЖОУЛЬ and the two ДЖОУЛЬ rate keys, and all four
        ' are tested before the Джоуль block; that is why the block needs four exclusions. КАЛОРИЯ
        ' occurs inside КИЛОКАЛОРИЯ, which is tested before it and excluded, and inside
        ' МЕГАКАЛОРИЯ, which is tested after it and needs no exclusion.
        iVal168 = "МЕГАДЖОУЛЬ" : iVal169 = "КИЛОДЖОУЛЬ" : iVal170 = "ДЖОУЛЬ" : iVal171 = "КИЛОКАЛОРИЯ" : iVal172 = "КАЛОРИЯ" : iVal173 = "КИЛОВАТТЧАС"
        iVal174 = "ВАТТЧАС" : iVal175 = "ВАТТСЕКУНДА" : iVal176 = "ЭРГ" : iVal177 = "ЭЛЕКТРОНВОЛЬТ" : iVal178 = "КИЛОГРАММСИЛАМЕТР" : iVal179 = "МЕГАКАЛОРИЯ"
        ' НЬЮТОН, iVal184, occurs inside all five prefixed force keys, inside ПОНЬЮТОНУ, and
        ' inside the torque keys НЬЮТОНМЕТР and НЬЮТОНСАНТИМЕТР. The Ньютон block excludes only
        ' the keys tested before it: ПОНЬЮТОНУ and the МЕГА, КИЛО and ДЕКА forms. МИЛЛИНЬЮТОН,
        ' МИКРОНЬЮТОН and the torque keys come later and overwrite.
        iVal180 = "ТЕРМ" : iVal181 = "МЕГАНЬЮТОН" : iVal182 = "КИЛОНЬЮТОН" : iVal183 = "ДЕКАНЬЮТОН" : iVal184 = "НЬЮТОН" : iVal185 = "МИЛЛИНЬЮТОН"
        ' ТОННАСИЛА contains ТОННА. ГРЕЙВСИЛА and МИЛЛИГРЕЙВСИЛА contain ГРЕЙ, and the second also
        ' contains МИЛЛИГРЕЙ, so these queries pass through Масса or Радиация first. ГРАММСИЛА
        ' occurs inside КИЛОГРАММСИЛА, and КИЛОГРАММСИЛА occurs inside КИЛОГРАММСИЛАМС and
        ' КИЛОГРАММСИЛАМЕТР; the guards on the Сила blocks follow these containments.
        iVal186 = "МИКРОНЬЮТОН" : iVal187 = "ТОННАСИЛА" : iVal188 = "КИЛОГРАММСИЛА" : iVal189 = "ГРЕЙВСИЛА" : iVal190 = "ГРАММСИЛА" : iVal191 = "МИЛЛИГРЕЙВСИЛА"
        iVal192 = "ФУНТСИЛА" : iVal193 = "УНЦИЯСИЛА" : iVal194 = "НЬЮТОНМЕТР" : iVal195 = "НЬЮТОНСАНТИМЕТР" : iVal196 = "ДИНАМЕТР" : iVal197 = "ДИНАСАНТИМЕТР"
        ' ГРАММСИЛЫМЕТР and ГРАММСИЛЫСАНТИМЕТР occur inside their КИЛОГРАММ forms, which are
        ' tested first, so their blocks exclude them. The ТОННАСИЛЫ and ГРАММСИЛЫ torque keys
        ' spell СИЛЫ, so none of them contains ТОННАСИЛА, КИЛОГРАММСИЛА or ГРАММСИЛА, and the Сила
        ' section leaves them alone.
        iVal198 = "ТОННАСИЛЫМЕТР" : iVal199 = "ТОННАСИЛЫСАНТИМЕТР" : iVal200 = "КИЛОГРАММСИЛЫМЕТР" : iVal201 = "КИЛОГРАММСИЛЫСАНТИМЕТР" : iVal202 = "ГРАММСИЛЫМЕТР"
        ' iVal207 and iVal256 hold the same word, so the query "ОКРУЖНОСТЬ" fires both blocks. The
        ' figures block runs later, so tab 2 ends up shown, while ListBox1 and cbConv keep the
        ' Угловая мера / Окружность selection made by the earlier block.
        iVal203 = "ГРАММСИЛЫСАНТИМЕТР" : iVal204 = "ФУНТСИЛЫДЮЙМ" : iVal205 = "ФУНТСИЛЫФУТ" : iVal206 = "УНЦИЯСИЛЫДЮЙМ" : iVal207 = "ОКРУЖНОСТЬ"
        ' СЕКУНДА occurs inside ВАТТСЕКУНДА and the three СЕКУНДАНА speed keys, and МИНУТА occurs
        ' inside the two МИНУТАНА keys. All of these are tested before the angular blocks, which
        ' exclude them. ГРАД occurs inside ГРАДУС and every ГРАДУС rate key, so the Град block
        ' requires ГРАДУС to be absent. The forms СЕКУНДЫ, СЕКУНДУ, МИНУТЫ and МИНУТУ contain
        ' neither angular key.
        iVal208 = "СЕКСТАНТ" : iVal209 = "РАДИАН" : iVal210 = "ГРАДУС" : iVal211 = "ГРАД" : iVal212 = "МИНУТА" : iVal213 = "СЕКУНДА"
        iVal214 = "РАДИАНВСУТКИ" : iVal215 = "РАДИАНВЧАС" : iVal216 = "РАДИАНВМИНУТУ" : iVal217 = "РАДИАНВСЕКУНДУ" : iVal218 = "ГРАДУСВСУТКИ"
        iVal219 = "ГРАДУСВЧАС" : iVal220 = "ГРАДУСВМИНУТУ" : iVal221 = "ГРАДУСВСЕКУНДУ" : iVal222 = "ОБОРОТВСУТКИ" : iVal223 = "ОБОРОТВЧАС"
        ' КУБИЧЕСКИЙМЕТРВСЕКУНДУ and КУБИЧЕСКИЙМЕТРВМИНУТУ contain the speed keys МЕТРВСЕКУНДУ and
        ' МЕТРВМИНУТУ, as well as КУБИЧЕСКИЙМЕТР and МЕТР. Such a query therefore passes through
        ' Расстояние, Скорость and Объем before it settles on Объемная скорость.
        iVal224 = "ОБОРОТВМИНУТУ" : iVal225 = "ОБОРОТВСЕКУНДУ" : iVal226 = "ОБОРОТВНЕДЕЛЮ" : iVal227 = "КУБИЧЕСКИЙМЕТРВСЕКУНДУ"
        iVal228 = "КУБИЧЕСКИЙМЕТРВМИНУТУ" : iVal229 = "КУБИЧЕСКИЙМЕТРВЧАС" : iVal230 = "КУБИЧЕСКИЙМЕТРВСУТКИ" : iVal231 = "КУБИЧЕСКИЙМЕТРВГОД"
        iVal232 = "ЛИТРВСЕКУНДУ" : iVal233 = "ЛИТРВМИНУТУ" : iVal234 = "ЛИТРВЧАС" : iVal235 = "ЛИТРВСУТКИ" : iVal236 = "ЛИТРВГОД"
        iVal237 = "КУБИЧЕСКИЙФУТВСЕКУНДУ" : iVal238 = "КУБИЧЕСКИЙФУТВМИНУТУ" : iVal239 = "КУБИЧЕСКИЙФУТВЧАС" : iVal240 = "ТОННАВСЕКУНДУ"
        iVal241 = "ТОННАВМИНУТУ" : iVal242 = "ТОННАВЧАС" : iVal243 = "ТОННАВСУТКИ" : iVal244 = "КИЛОГРАММВСЕКУНДУ" : iVal245 = "КИЛОГРАММВМИНУТУ"
        iVal246 = "КИЛОГРАММВЧАС" : iVal247 = "КИЛОГРАММВСУТКИ" : iVal248 = "ГРАММВСЕКУНДУ" : iVal249 = "ГРАММВМИНУТУ" : iVal250 = "ГРАММВЧАС"
        ' ТРЕУГОЛЬНИК occurs inside the three compound triangle keys, and ШАР begins the three
        ' ШАРОВОЙ keys. In both cases the short key is tested first, and the compound key's block
        ' then keeps the same figure or switches to it and changes the formula index.
        iVal251 = "ГРАММВСУТКИ" : iVal252 = "ТОННАВГОД" : iVal253 = "ТРЕУГОЛЬНИК" : iVal254 = "СФЕРА" : iVal255 = "ТРАПЕЦИЯ" : iVal256 = "ОКРУЖНОСТЬ"
        iVal257 = "ПАРАЛЛЕЛЕПИПЕД" : iVal258 = "РОМБ" : iVal259 = "ЦИЛИНДР" : iVal260 = "ПРЯМОУГОЛЬНЫЙТРЕУГОЛЬНИК" : iVal261 = "РАВНОБЕДРЕННЫЙТРЕУГОЛЬНИК"
        iVal262 = "РАВНОСТОРОННИЙТРЕУГОЛЬНИК" : iVal263 = "ШАРОВОЙСЛОЙ" : iVal264 = "ШАРОВОЙСЕКТОР" : iVal265 = "ШАРОВОЙСЕГМЕНТ"
        iVal266 = "ШАР" : iVal267 = "КУБ" : iVal268 = "КОНУС"
    End Sub
    ''' <summary>
    ''' Every key is tested in field order and nothing stops the run early, so one query can match
    ''' several keys. Each match rewrites the selections, so the last matching block decides the
    ''' tab, category, unit or figure that ends up shown. A key that contains a shorter key has to
    ''' be tested after it to win; where it is tested before, the shorter key's block also requires
    ''' the longer key to be absent. For example, "КИЛОГРАММВСЕКУНДУ" matches ГРАММ, then КИЛОГРАММ,
    ''' then КИЛОГРАММВСЕКУНДУ, and ends on Массовая скорость / Килограмм в секунду. When nothing
    ''' matches, no control is touched and the user is not told.
    ''' </summary>
    Public Sub CompareSearch()
        ' Reads and writes the form's controls directly, so this must run on the thread that owns
        ' them.
        iSearch = frmM.txtSearch.Text
        ' ToUpper uses the current culture. Matching ignores case anyway; this casing is what
        ' iSearch keeps.
        iSearch = iSearch.ToUpper
        ' Only leading and trailing characters from this list are removed; spaces, hyphens and
        ' punctuation inside the text stay. "  Килограмм! " becomes "КИЛОГРАММ", while
        ' "ТОННА-СИЛА" keeps its hyphen and so does not contain the key "ТОННАСИЛА".
        iSearch = iSearch.Trim(" "c, "."c, ","c, "-"c, "!"c, "?"c, "%"c, "№"c, "("c, ")"c, ":"c, ";"c, "^"c, "&"c, "*"c, "_"c, "+"c, "="c, "/"c, "\"c,
          "<"c, ">"c, "["c, "]"c, "{"c, "}"c, "$"c)
        iSearch = iSearch.Replace("ё", "е")
        ' Folds Ё into Е, so a query spelled with Ё still contains keys written with Е.
        iSearch = iSearch.Replace("Ё", "Е")

        ' InStr returns the 1-based position of the key inside the query, or 0 when it is absent,
        ' so "> 0" means the key occurs anywhere in the query and extra words around it still
        ' match. CompareMethod.Text compares without regard to case, under the current culture. An
        ' empty query never matches, because InStr returns 0 when its first string has zero
        ' length.
        If InStr(iSearch, iVal0, CompareMethod.Text) > 0 Then 'Цельсий
            ' The order is tab, then category, then unit. cbConv is set last, so its string is
            ' looked up among the items cbConv holds after the category has been switched.
            frmM.CalcTabs.SelectedIndex = 1
            ' Category and unit strings must equal list entries exactly, spacing and punctuation
            ' included (for example "Миллиграмм на мл." or "Килограмм силы/кв. см"), or no item
            ' matches.
            frmM.ListBox1.SelectedItem = "Температура"
            frmM.cbConv.SelectedItem = "По Цельсию"
        End If

        ' Each converter block writes every control it uses, so a query holding two keys ends on
        ' the later one. "ПОЦЕЛЬСИЮПОФАРЕНГЕЙТУ" first selects По Цельсию, and this block then
        ' replaces it with По Фаренгейту.
        If InStr(iSearch, iVal1, CompareMethod.Text) > 0 Then 'Фаренгейт
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Температура"
            frmM.cbConv.SelectedItem = "По Фаренгейту"
        End If

        ' Text around the key does not stop a match. "ГРАДУСЫПОКЕЛЬВИНУ" selects Температура / По
        ' Кельвину here, but it also contains РАД and ГРАДУС, so the later Радиация and Угловая
        ' мера blocks also fire and the search ends on Угловая мера / Градус.
        If InStr(iSearch, iVal2, CompareMethod.Text) > 0 Then 'Кельвин
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Температура"
            frmM.cbConv.SelectedItem = "По Кельвину"
        End If

        If InStr(iSearch, iVal3, CompareMethod.Text) > 0 Then 'Реомюр
            ' Entries from Реомюр to Лейден switch only the category; cbConv keeps whatever unit
            ' it held before.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Температура"
        End If

        If InStr(iSearch, iVal4, CompareMethod.Text) > 0 Then 'Делиль
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Температура"
        End If

        ' ПОНЬЮТОНУ contains НЬЮТОН, iVal184, which is tested much later in the Сила section. The
        ' Ньютон block there excludes iVal5, so this query keeps the Температура selection made
        ' here.
        If InStr(iSearch, iVal5, CompareMethod.Text) > 0 Then 'Ньютон
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Температура"
        End If

        If InStr(iSearch, iVal6, CompareMethod.Text) > 0 Then 'Рёмер
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Температура"
        End If

        If InStr(iSearch, iVal7, CompareMethod.Text) > 0 Then 'Ранкин
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Температура"
        End If

        If InStr(iSearch, iVal8, CompareMethod.Text) > 0 Then 'Гук
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Температура"
        End If

        If InStr(iSearch, iVal9, CompareMethod.Text) > 0 Then 'Лейден
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Температура"
        End If


        ' МИЛЛИГРАММ also begins density keys such as МИЛЛИГРАММНАЛИТР, which are tested later and
        ' replace Масса. The key on its own selects Миллиграмм here; it also contains ГРАММ, but
        ' the guard on the next block turns it away, so it ends on this unit.
        If InStr(iSearch, iVal10, CompareMethod.Text) > 0 Then 'Миллиграмм
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Миллиграмм (мг)"
        End If

        If InStr(iSearch, iVal11, CompareMethod.Text) > 0 And InStr(iSearch, iVal10, CompareMethod.Text) = 0 Then 'Грамм
            ' The guard is needed because МИЛЛИГРАММ is tested before this block: without it,
            ' "МИЛЛИГРАММ" would match ГРАММ here and end on Грамм (г). КИЛОГРАММ and МИКРОГРАММ
            ' pass the guard, and their own later blocks set the unit again.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Грамм (г)"
        End If

        If InStr(iSearch, iVal12, CompareMethod.Text) > 0 Then 'Килограмм
            ' "КИЛОГРАММ" also matches ГРАММ in the block above; this later block overwrites that
            ' unit choice.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Килограмм (кг)"
        End If

        If InStr(iSearch, iVal13, CompareMethod.Text) > 0 Then 'Центнер
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Центнер (ц)"
        End If

        ' ТОННА also occurs inside ТОННАСИЛА, the two ТОННАСИЛЫ torque keys and every tonne-flow
        ' key. All of these are tested later, so such a query moves on from Масса / Тонна.
        If InStr(iSearch, iVal14, CompareMethod.Text) > 0 Then 'Тонна
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Тонна (т)"
        End If

        If InStr(iSearch, iVal15, CompareMethod.Text) > 0 Then 'Пуд
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Пуд"
        End If

        If InStr(iSearch, iVal16, CompareMethod.Text) > 0 Then 'Унция
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Унция (oz)"
        End If

        ' Normalisation keeps inner spaces, so this key matches "английский фунт" typed with one
        ' space between the words. It does not match "АНГЛИЙСКИЙФУНТ" written together, or the two
        ' words separated by two spaces.
        If InStr(iSearch, iVal17, CompareMethod.Text) > 0 Then 'Английский фунт
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Английский фунт"
        End If

        If InStr(iSearch, iVal18, CompareMethod.Text) > 0 Then 'Русский фунт
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Русский фунт"
        End If

        If InStr(iSearch, iVal19, CompareMethod.Text) > 0 Then 'Карат
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Карат"
        End If

        If InStr(iSearch, iVal20, CompareMethod.Text) > 0 Then 'Микрограмм
            ' "МИКРОГРАММ" also matches ГРАММ above; the Грамм selection is overwritten here.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Микрограмм (мкг)"
        End If

        If InStr(iSearch, iVal21, CompareMethod.Text) > 0 Then 'Драхма
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Драхма (dr)"
        End If

        If InStr(iSearch, iVal22, CompareMethod.Text) > 0 Then 'Гран
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Масса"
            frmM.cbConv.SelectedItem = "Гран (gr)"
        End If

        '--------------ВРЕМЯ-----------------
        If InStr(iSearch, iVal23, CompareMethod.Text) > 0 Then 'наносекунда
            ' Time keys are plural forms such as "СЕКУНДЫ" and "МИНУТЫ", so the query must contain
            ' the plural ending to reach this section.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Наносекунды"
        End If

        If InStr(iSearch, iVal24, CompareMethod.Text) > 0 Then 'мкс
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Микросекунды"
        End If

        If InStr(iSearch, iVal25, CompareMethod.Text) > 0 Then 'мс
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Миллисекунды"
        End If

        If InStr(iSearch, iVal26, CompareMethod.Text) > 0 And InStr(iSearch, iVal23, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal24, CompareMethod.Text) = 0 And InStr(iSearch, iVal25, CompareMethod.Text) = 0 Then 'секунды
            ' With the guard, "МИКРОСЕКУНДЫ" stops at Микросекунды. It matches iVal24 and iVal26,
            ' and this later block is skipped because iVal24 is present. The query "СЕКУНДЫ"
            ' contains none of the three prefixed keys and lands here.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Секунды"
        End If

        If InStr(iSearch, iVal27, CompareMethod.Text) > 0 Then 'минуты
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Минуты"
        End If

        If InStr(iSearch, iVal28, CompareMethod.Text) > 0 Then 'часы
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Часы"
        End If

        If InStr(iSearch, iVal29, CompareMethod.Text) > 0 Then 'сутки
            ' The Сутки choice is overwritten whenever the query is one of the per-day rate keys.
            ' "ОБОРОТВСУТКИ" selects Время / Сутки here and ends on Угловая скорость / Оборот в
            ' сутки.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Сутки"
        End If

        If InStr(iSearch, iVal30, CompareMethod.Text) > 0 Then 'недели
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Недели"
        End If

        If InStr(iSearch, iVal31, CompareMethod.Text) > 0 Then 'годы
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Годы"
        End If

        If InStr(iSearch, iVal32, CompareMethod.Text) > 0 Then 'века
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Века"
        End If

        If InStr(iSearch, iVal33, CompareMethod.Text) > 0 Then 'тысячелетия
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Тысячелетия"
        End If

        If InStr(iSearch, iVal34, CompareMethod.Text) > 0 Then 'месяцы
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Месяцы"
        End If

        If InStr(iSearch, iVal35, CompareMethod.Text) > 0 Then 'кварталы
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Время"
            frmM.cbConv.SelectedItem = "Кварталы"
        End If

        '-----------------ИНФОРМАЦИЯ----------------------
        If InStr(iSearch, iVal36, CompareMethod.Text) > 0 Then 'бит
            ' БИТ and БАЙТ are tested before the prefixed units that contain them. "КИЛОБИТ" or
            ' "ТЕРАБАЙТ" therefore first picks Бит or Байт and then lands on the prefixed unit
            ' further down.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Бит"
        End If

        If InStr(iSearch, iVal37, CompareMethod.Text) > 0 Then 'байт
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Байт"
        End If

        ' КИЛОБАЙТ contains БАЙТ but not БИТ, and КИЛОБИТ contains БИТ but not БАЙТ. A query made
        ' of one of these prefixed keys therefore passes through just one of the two base blocks
        ' before its own, and no guard is needed, because the base blocks come first.
        If InStr(iSearch, iVal38, CompareMethod.Text) > 0 Then 'килобайт
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Килобайт"
        End If

        If InStr(iSearch, iVal39, CompareMethod.Text) > 0 Then 'мегабайт
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Мегабайт"
        End If

        If InStr(iSearch, iVal40, CompareMethod.Text) > 0 Then 'гигабайт
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Гигабайт"
        End If

        If InStr(iSearch, iVal41, CompareMethod.Text) > 0 Then 'терабайт
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Терабайт"
        End If

        If InStr(iSearch, iVal42, CompareMethod.Text) > 0 Then 'килобит
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Килобит"
        End If

        If InStr(iSearch, iVal43, CompareMethod.Text) > 0 Then 'мегабит
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Мегабит"
        End If

        If InStr(iSearch, iVal44, CompareMethod.Text) > 0 Then 'гигабит
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Гигабит"
        End If

        If InStr(iSearch, iVal45, CompareMethod.Text) > 0 Then 'терабит
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Терабит"
        End If

        If InStr(iSearch, iVal46, CompareMethod.Text) > 0 Then 'петабит
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Петабит"
        End If

        If InStr(iSearch, iVal47, CompareMethod.Text) > 0 Then 'петабайт
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Петабайт"
        End If

        If InStr(iSearch, iVal48, CompareMethod.Text) > 0 Then 'эксабит
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Информация"
            frmM.cbConv.SelectedItem = "Эксабит"
        End If

        '--------------------РАССТОЯНИЕ-------------------
        If InStr(iSearch, iVal49, CompareMethod.Text) > 0 Then 'миллиметр
            ' МИЛЛИМЕТР also begins МИЛЛИМЕТРКВ, МИЛЛИМЕТРРТСТОЛБА and МИЛЛИМЕТРСЕКВКВ, and it
            ' occurs inside КУБИЧЕСКИЙМИЛЛИМЕТР. Those blocks are tested later and replace this
            ' Расстояние choice.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Миллиметр"
        End If

        If InStr(iSearch, iVal50, CompareMethod.Text) > 0 Then 'сантиметр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Сантиметр"
        End If

        If InStr(iSearch, iVal51, CompareMethod.Text) > 0 And InStr(iSearch, iVal49, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal50, CompareMethod.Text) = 0 Then 'метр
            ' For "САНТИМЕТР" the guard skips this block, so Сантиметр remains; without it, this
            ' later block would replace Сантиметр with Метр. "КИЛОМЕТР" and "НАНОМЕТР" are not
            ' excluded: they select Метр here and get their own unit from blocks tested
            ' afterwards.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Метр"
        End If

        If InStr(iSearch, iVal52, CompareMethod.Text) > 0 Then 'километр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Километр"
        End If

        If InStr(iSearch, iVal53, CompareMethod.Text) > 0 Then 'дюйм
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Дюйм"
        End If

        If InStr(iSearch, iVal54, CompareMethod.Text) > 0 Then 'фут
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Фут"
        End If

        If InStr(iSearch, iVal55, CompareMethod.Text) > 0 Then 'ярд
            ' "ФУНТЫНАКУБЯРД" selects Расстояние / Ярд here and then Плотность / Фунты на куб.
            ' ярд. The final Куб block passes it by because the query contains НАКУБ, so Плотность
            ' stays.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Ярд"
        End If

        If InStr(iSearch, iVal56, CompareMethod.Text) > 0 Then 'миля
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Миля"
        End If

        If InStr(iSearch, iVal57, CompareMethod.Text) > 0 Then 'морская миля
            ' "МОРСКАЯМИЛЯ" also contains МИЛЯ, tested just above; this block runs later and
            ' decides the unit.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Морская миля"
        End If

        If InStr(iSearch, iVal58, CompareMethod.Text) > 0 Then 'верста
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Верста"
        End If

        If InStr(iSearch, iVal59, CompareMethod.Text) > 0 Then 'световой год
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Световой год"
        End If

        If InStr(iSearch, iVal60, CompareMethod.Text) > 0 Then 'микрон
            ' "МИКРОНЬЮТОН" selects Микрон here. The Ньютон block does not exclude iVal186, so it
            ' then selects Сила / Ньютон, and the Микроньютон block, tested last of the three,
            ' leaves Сила / Микроньютон.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Микрон"
        End If

        If InStr(iSearch, iVal61, CompareMethod.Text) > 0 Then 'нанометр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Расстояние"
            frmM.cbConv.SelectedItem = "Нанометр"
        End If

        '--------------------ПЛОЩАДЬ------------------
        If InStr(iSearch, iVal62, CompareMethod.Text) > 0 Then 'млм.кв
            ' Unlike the other area keys, this one puts "КВ" after the unit name, so
            ' "КВАДРАТНЫЙМИЛЛИМЕТР" does not contain it. The query "МИЛЛИМЕТРКВ" also matches
            ' МИЛЛИМЕТР; this later block replaces its Расстояние selection.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Миллиметр кв."
        End If

        If InStr(iSearch, iVal63, CompareMethod.Text) > 0 Then 'см.кв
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Квадратный сантиметр"
        End If

        If InStr(iSearch, iVal64, CompareMethod.Text) > 0 Then 'дм.кв
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Квадратный дециметр"
        End If

        If InStr(iSearch, iVal65, CompareMethod.Text) > 0 Then 'м.кв
            ' "КВАДРАТНЫЙМЕТР" also contains МЕТР. This block comes later, so the query lands on
            ' Площадь rather than Расстояние.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Квадратный метр"
        End If

        If InStr(iSearch, iVal66, CompareMethod.Text) > 0 Then 'км.кв
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Квадратный километр"
        End If

        If InStr(iSearch, iVal67, CompareMethod.Text) > 0 Then 'Гектар
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Гектар"
        End If

        If InStr(iSearch, iVal68, CompareMethod.Text) > 0 Then 'Декар
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Декар"
        End If

        If InStr(iSearch, iVal69, CompareMethod.Text) > 0 Then 'Соток
            ' The key is both words run together; "СОТКА" or "АР" on its own contains no key.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Ар (сотка)"
        End If

        If InStr(iSearch, iVal70, CompareMethod.Text) > 0 Then 'Барн
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Барн"
        End If

        If InStr(iSearch, iVal71, CompareMethod.Text) > 0 Then 'Акр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Акр"
        End If

        If InStr(iSearch, iVal72, CompareMethod.Text) > 0 Then 'Миля кв.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Квадратная миля"
        End If

        If InStr(iSearch, iVal73, CompareMethod.Text) > 0 Then 'фут квадратный
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Квадратный фут"
        End If

        If InStr(iSearch, iVal74, CompareMethod.Text) > 0 Then 'дюйм квадратный
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Площадь"
            frmM.cbConv.SelectedItem = "Квадратный дюйм"
        End If

        '-------------------- СКОРОСТЬ -------------------

        If InStr(iSearch, iVal75, CompareMethod.Text) > 0 Then 'км/с
            ' "КИЛОМЕТРВСЕКУНДУ" has already passed through Метр and Километр by the time it
            ' reaches this block. The guard on the next block keeps Метр в секунду from
            ' overwriting it, so it ends on Скорость / Километр в секунду.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Километр в секунду"
        End If

        If InStr(iSearch, iVal76, CompareMethod.Text) > 0 And InStr(iSearch, iVal75, CompareMethod.Text) = 0 Then 'м/с
            ' МЕТРВСЕКУНДУ occurs inside iVal75, which is tested first, so the guard keeps
            ' Километр в секунду. "КУБИЧЕСКИЙМЕТРВСЕКУНДУ" passes this guard and selects Метр в
            ' секунду, but its own later block moves it on to Объемная скорость.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Метр в секунду"
        End If

        If InStr(iSearch, iVal77, CompareMethod.Text) > 0 Then 'км/ч
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Километр в час"
        End If

        If InStr(iSearch, iVal78, CompareMethod.Text) > 0 Then 'миля/с
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Миля в секунду"
        End If

        If InStr(iSearch, iVal79, CompareMethod.Text) > 0 Then 'миля/ч
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Миля в час"
        End If

        If InStr(iSearch, iVal80, CompareMethod.Text) > 0 Then 'морская миля/ч
            ' "МОРСКАЯМИЛЯВЧАС" also contains МИЛЯ, МОРСКАЯМИЛЯ and МИЛЯВЧАС. This block is the
            ' last of them, so Скорость / Морская миля в час wins.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Морская миля в час"
        End If

        If InStr(iSearch, iVal81, CompareMethod.Text) > 0 Then 'минута на километр
            ' "МИНУТАНАКИЛОМЕТР" passes through Метр and Километр before this block. It also
            ' contains МИНУТА, but the angular Минута block excludes iVal81, so it ends on
            ' Скорость / Минута на километр.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Минута на километр"
        End If

        If InStr(iSearch, iVal82, CompareMethod.Text) > 0 Then 'секунда на километр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Секунда на километр"
        End If

        If InStr(iSearch, iVal83, CompareMethod.Text) > 0 Then 'минута на милю
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Минута на милю"
        End If

        If InStr(iSearch, iVal84, CompareMethod.Text) > 0 Then 'секунда на милю
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Секунда на милю"
        End If

        If InStr(iSearch, iVal85, CompareMethod.Text) > 0 Then 'секунда на сто ярдов
            ' "СЕКУНДАНАСТОЯРДОВ" selects Ярд before this block. It also contains СЕКУНДА, and the
            ' angular Секунда block excludes iVal85, so Скорость stays.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Секунда на сто ярдов"
        End If

        If InStr(iSearch, iVal86, CompareMethod.Text) > 0 Then 'м/мин
            ' МЕТРВМИНУТУ occurs inside КУБИЧЕСКИЙМЕТРВМИНУТУ, and ФУТВМИНУТУ inside
            ' КУБИЧЕСКИЙФУТВМИНУТУ. The flow blocks come later, so those queries pass through
            ' these speed units before ending on Объемная скорость.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Метр в минуту"
        End If

        If InStr(iSearch, iVal87, CompareMethod.Text) > 0 Then 'фут/мин
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Скорость"
            frmM.cbConv.SelectedItem = "Фут в минуту"
        End If

        '------------------- ОБЪЕМ ------------------
        If InStr(iSearch, iVal88, CompareMethod.Text) > 0 Then 'куб.км
            ' "КУБИЧЕСКИЙКИЛОМЕТР" passes the Метр guard and selects Метр, then Километр, then
            ' Объем / Кубический километр here. The Куб figure block at the end skips it because
            ' it contains КУБИЧЕСКИЙ.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Кубический километр"
        End If

        If InStr(iSearch, iVal89, CompareMethod.Text) > 0 Then 'куб.м
            ' КУБИЧЕСКИЙМЕТР occurs inside the five КУБИЧЕСКИЙМЕТР rate keys. Their blocks are
            ' tested later, so this Объем choice is replaced for those queries.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Кубический метр"
        End If

        If InStr(iSearch, iVal90, CompareMethod.Text) > 0 Then 'куб.дм
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Кубический дециметр"
        End If

        If InStr(iSearch, iVal91, CompareMethod.Text) > 0 Then 'куб.см
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Кубический сантиметр"
        End If

        If InStr(iSearch, iVal92, CompareMethod.Text) > 0 Then 'куб.мм
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Кубический миллиметр"
        End If

        If InStr(iSearch, iVal93, CompareMethod.Text) > 0 Then 'гектолитр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Гектолитр"
        End If

        If InStr(iSearch, iVal94, CompareMethod.Text) > 0 Then 'декалитр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Декалитр"
        End If

        If InStr(iSearch, iVal95, CompareMethod.Text) > 0 And InStr(iSearch, iVal93, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal94, CompareMethod.Text) = 0 Then 'литр
            ' ЛИТР occurs inside every litre-based volume key, but the guard excludes only
            ' ГЕКТОЛИТР and ДЕКАЛИТР, the two tested before this block. ДЕЦИЛИТР, САНТИЛИТР,
            ' МИЛЛИЛИТР and МИКРОЛИТР pass the guard, select Литр here, and are then overwritten
            ' by their own blocks.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Литр"
        End If

        If InStr(iSearch, iVal96, CompareMethod.Text) > 0 Then 'децилитр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Децилитр"
        End If

        If InStr(iSearch, iVal97, CompareMethod.Text) > 0 Then 'сантилитр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Сантилитр"
        End If

        If InStr(iSearch, iVal98, CompareMethod.Text) > 0 Then 'миллилитр
            ' МИЛЛИЛИТР also occurs inside ГРАММНАМИЛЛИЛИТР, whose density block is tested later
            ' and replaces this Объем choice.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Миллилитр"
        End If

        If InStr(iSearch, iVal99, CompareMethod.Text) > 0 Then 'микролитр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Микролитр"
        End If

        If InStr(iSearch, iVal100, CompareMethod.Text) > 0 Then 'пинта
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объем"
            frmM.cbConv.SelectedItem = "Пинта (pt)"
        End If

        '-----------------ДАВЛЕНИЕ--------------
        If InStr(iSearch, iVal101, CompareMethod.Text) > 0 And InStr(iSearch, iVal70, CompareMethod.Text) = 0 Then 'Бар
            ' The Бар block comes after the area section, so the guard is what keeps "БАРН" on
            ' Площадь / Барн.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Бар"
        End If

        If InStr(iSearch, iVal102, CompareMethod.Text) > 0 Then 'Паскаль
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Паскаль"
        End If

        If InStr(iSearch, iVal103, CompareMethod.Text) > 0 Then 'Килопаскаль
            ' КИЛОПАСКАЛЬ and МЕГАПАСКАЛЬ contain ПАСКАЛЬ; their blocks follow this one and
            ' override the Паскаль choice.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Килопаскаль"
        End If

        If InStr(iSearch, iVal104, CompareMethod.Text) > 0 Then 'Мегапаскаль
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Мегапаскаль"
        End If

        If InStr(iSearch, iVal105, CompareMethod.Text) > 0 Then 'кг.с/кв.см
            frmM.CalcTabs.SelectedIndex = 1
            ' "КИЛОГРАММСИЛЫКВСМ" selects Грамм and then Килограмм in Масса before this block
            ' moves it to Давление. Neither КИЛОГРАММСИЛЫ pressure key contains the other, so they
            ' need no guard against each other.
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Килограмм силы/кв. см"
        End If

        If InStr(iSearch, iVal106, CompareMethod.Text) > 0 Then 'кг.с/кв.м
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Килограмм силы/кв. м"
        End If

        If InStr(iSearch, iVal107, CompareMethod.Text) > 0 Then 'физическая атм.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Физическая атмосфера"
        End If

        If InStr(iSearch, iVal108, CompareMethod.Text) > 0 Then 'техническая атм.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Техническая атмосфера"
        End If

        If InStr(iSearch, iVal109, CompareMethod.Text) > 0 Then 'мм.рт.ст.
            frmM.CalcTabs.SelectedIndex = 1
            ' "МИЛЛИМЕТРРТСТОЛБА" first selects Расстояние / Миллиметр, and the Метр guard keeps
            ' Метр out. САНТИМЕТРРТСТОЛБА and ДЮЙМРТСТОЛБА pass through Сантиметр and Дюйм in the
            ' same way before their blocks below.
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Миллиметр рт. столба"
        End If

        If InStr(iSearch, iVal110, CompareMethod.Text) > 0 Then 'метр водяного столба
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Метр водяного столба"
        End If

        If InStr(iSearch, iVal111, CompareMethod.Text) > 0 Then 'фунт-сила/кв.дюйм
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Фунт-сила/кв. дюйм"
        End If

        If InStr(iSearch, iVal112, CompareMethod.Text) > 0 Then 'см. рт. столба
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Сантиметр рт. столба"
        End If

        If InStr(iSearch, iVal113, CompareMethod.Text) > 0 Then 'дюйм рт. столба
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Давление"
            frmM.cbConv.SelectedItem = "Дюйм рт. столба"
        End If

        '----------------МОЩНОСТЬ----------------------
        If InStr(iSearch, iVal114, CompareMethod.Text) > 0 Then 'Ватт
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Ватт"
        End If

        If InStr(iSearch, iVal115, CompareMethod.Text) > 0 Then 'Киловатт
            ' КИЛОВАТТ and МЕГАВАТТ contain ВАТТ; these later blocks override the Ватт choice made
            ' above.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Киловатт"
        End If

        If InStr(iSearch, iVal116, CompareMethod.Text) > 0 Then 'Мегаватт
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Мегаватт"
        End If

        If InStr(iSearch, iVal117, CompareMethod.Text) > 0 Then 'Лошадиная сила метр.
            frmM.CalcTabs.SelectedIndex = 1
            ' "ЛОШАДИНАЯСИЛАМЕТР" passes the Метр guard and selects Расстояние / Метр before this
            ' block. ЛОШАДИНАЯСИЛААНГЛ contains no other key.
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Лошадиная сила (метр.)"
        End If

        If InStr(iSearch, iVal118, CompareMethod.Text) > 0 Then 'Лошадиная сила англ.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Лошадиная сила (англ.)"
        End If

        If InStr(iSearch, iVal119, CompareMethod.Text) > 0 Then 'кгс.м/с
            frmM.CalcTabs.SelectedIndex = 1
            ' "КИЛОГРАММСИЛАМС" selects Грамм, then Килограмм, then this unit. The later
            ' Килограмм-сила block excludes iVal119, and the Грамм-сила block excludes any query
            ' containing КИЛОГРАММСИЛА, so it ends on Мощность.
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Килограмм-сила-м/с"
        End If

        If InStr(iSearch, iVal120, CompareMethod.Text) > 0 Then 'Эрг/с
            frmM.CalcTabs.SelectedIndex = 1
            ' "ЭРГВСЕКУНДУ" also contains ЭРГ. The Эрг energy block is tested later and excludes
            ' iVal120, so Мощность / Эрг в секунду stays.
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Эрг в секунду"
        End If

        If InStr(iSearch, iVal121, CompareMethod.Text) > 0 Then 'Джоуль/c
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Джоуль в секунду"
        End If

        If InStr(iSearch, iVal122, CompareMethod.Text) > 0 Then 'Джоуль/ч
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Джоуль в час"
        End If

        If InStr(iSearch, iVal123, CompareMethod.Text) > 0 Then 'Килокалорий/c
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Килокалорий в секунду"
        End If

        If InStr(iSearch, iVal124, CompareMethod.Text) > 0 Then 'Килокалорий/ч
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Килокалорий в час"
        End If

        If InStr(iSearch, iVal125, CompareMethod.Text) > 0 Then 'гигакалорий/с
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Гигакалорий в секунду"
        End If

        If InStr(iSearch, iVal126, CompareMethod.Text) > 0 Then 'гигакалорий/ч
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Мощность"
            frmM.cbConv.SelectedItem = "Гигакалорий в час"
        End If

        '--------------ПЛОТНОСТЬ----------------------
        If InStr(iSearch, iVal127, CompareMethod.Text) > 0 Then 'кг/м.куб
            frmM.CalcTabs.SelectedIndex = 1
            ' "КИЛОГРАММНАКУБОМЕТР" passes through Грамм, Килограмм and Метр before this block.
            ' The next block's guard and the НАКУБ test in the Куб block stop both of them, so it
            ' ends on Плотность / Килограмм на кубометр.
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Килограмм на кубометр"
        End If

        If InStr(iSearch, iVal128, CompareMethod.Text) > 0 And InStr(iSearch, iVal127, CompareMethod.Text) = 0 Then 'г./м.куб
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Грамм на кубометр"
        End If

        If InStr(iSearch, iVal129, CompareMethod.Text) > 0 Then 'мг/м.куб
            frmM.CalcTabs.SelectedIndex = 1
            ' "МИЛЛИГРАММНАКУБОМЕТР" selects Миллиграмм and Метр, then Грамм на кубометр, whose
            ' guard excludes only the КИЛО form. This later block overwrites that last choice.
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Миллиграмм на кубометр"
        End If

        If InStr(iSearch, iVal130, CompareMethod.Text) > 0 Then 'кг/л
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Килограмм на литр"
        End If

        If InStr(iSearch, iVal131, CompareMethod.Text) > 0 And InStr(iSearch, iVal130, CompareMethod.Text) = 0 Then 'г./л
            ' "ГРАММНАЛИТР" also contains ГРАММ and ЛИТР. It is tested after both, so Плотность
            ' stays selected.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Грамм на литр"
        End If

        If InStr(iSearch, iVal132, CompareMethod.Text) > 0 Then 'мг/л
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Миллиграмм на литр"
        End If

        If InStr(iSearch, iVal133, CompareMethod.Text) > 0 Then 'кг/см.куб
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Килограмм на куб. см"
        End If

        If InStr(iSearch, iVal134, CompareMethod.Text) > 0 And InStr(iSearch, iVal133, CompareMethod.Text) = 0 Then 'г./см.куб
            ' КИЛОГРАММНАКУБСМ is tested first and contains ГРАММНАКУБСМ; without the guard, this
            ' block would replace Килограмм на куб. см with Грамм на куб. см. МИЛЛИГРАММНАКУБСМ
            ' passes the guard and is corrected by the next block.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Грамм на куб. см"
        End If

        If InStr(iSearch, iVal135, CompareMethod.Text) > 0 Then 'мг/см.куб
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Миллиграмм на куб. см"
        End If

        If InStr(iSearch, iVal136, CompareMethod.Text) > 0 Then 'г./мл
            ' "ГРАММНАМИЛЛИЛИТР" contains ГРАММ, ЛИТР and МИЛЛИЛИТР but not МИЛЛИГРАММ, so it
            ' selects Грамм, then Литр, then Миллилитр before this block leaves Плотность / Грамм
            ' на миллилитр.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Грамм на миллилитр"
        End If

        If InStr(iSearch, iVal137, CompareMethod.Text) > 0 Then 'мг/мл
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Миллиграмм на мл."
        End If

        If InStr(iSearch, iVal138, CompareMethod.Text) > 0 Then 'фунт/ярд в кубе
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Фунты на куб. ярд"
        End If

        If InStr(iSearch, iVal139, CompareMethod.Text) > 0 Then 'унция/ярд в кубе
            ' УНЦИИ spells the word differently from УНЦИЯ, so this key contains neither УНЦИЯoz
            ' nor УНЦИЯСИЛА. Because it contains НАКУБ, the Куб figure block passes it by.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Плотность"
            frmM.cbConv.SelectedItem = "Унции на куб. ярд"
        End If

        '------------------- УСКОРЕНИЕ --------------
        If InStr(iSearch, iVal140, CompareMethod.Text) > 0 Then 'Км/с2
            frmM.CalcTabs.SelectedIndex = 1
            ' "КИЛОМЕТРСЕКВКВ" selects Метр and Километр before this block. The next block
            ' excludes iVal140, so it ends on Ускорение / Километр/сек. в кв.
            frmM.ListBox1.SelectedItem = "Ускорение"
            frmM.cbConv.SelectedItem = "Километр/сек. в кв."
        End If

        If InStr(iSearch, iVal141, CompareMethod.Text) > 0 And InStr(iSearch, iVal140, CompareMethod.Text) = 0 Then 'м/с2
            ' "МИЛЛИМЕТРСЕКВКВ" passes this guard and selects Метр/сек. в кв. here after
            ' Миллиметр. The Миллиметр/сек. block that follows then overwrites that unit.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Ускорение"
            frmM.cbConv.SelectedItem = "Метр/сек. в кв."
        End If

        If InStr(iSearch, iVal142, CompareMethod.Text) > 0 Then 'мм/с2
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Ускорение"
            frmM.cbConv.SelectedItem = "Миллиметр/сек. в кв."
        End If

        If InStr(iSearch, iVal143, CompareMethod.Text) > 0 Then 'миля/с2
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Ускорение"
            frmM.cbConv.SelectedItem = "Миля/сек. в кв."
        End If

        If InStr(iSearch, iVal144, CompareMethod.Text) > 0 Then 'фут/с2
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Ускорение"
            frmM.cbConv.SelectedItem = "Фут/сек. в кв."
        End If

        If InStr(iSearch, iVal145, CompareMethod.Text) > 0 Then 'дюйм/с2
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Ускорение"
            frmM.cbConv.SelectedItem = "Дюйм/сек. в кв."
        End If

        If InStr(iSearch, iVal146, CompareMethod.Text) > 0 Then 'гал
            ' ГАЛ occurs in no other key, but any query that holds these three letters in sequence
            ' matches it, as a whole word or inside a longer one. "ГАЛЛОН", for example, selects
            ' Ускорение / Гал.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Ускорение"
            frmM.cbConv.SelectedItem = "Гал"
        End If

        '-------------------- РАДИАЦИЯ -------------------
        If InStr(iSearch, iVal147, CompareMethod.Text) > 0 Then 'мкЗВ
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Микрозиверт"
        End If

        If InStr(iSearch, iVal148, CompareMethod.Text) > 0 Then 'мЗВ
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Миллизиверт"
        End If

        If InStr(iSearch, iVal149, CompareMethod.Text) > 0 And InStr(iSearch, iVal147, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal148, CompareMethod.Text) = 0 Then 'ЗВ
            frmM.CalcTabs.SelectedIndex = 1
            ' "МИЛЛИЗИВЕРТ" selects Миллизиверт in the block above; this guard then skips Зиверт,
            ' so it is not overwritten.
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Зиверт"
        End If

        If InStr(iSearch, iVal150, CompareMethod.Text) > 0 Then 'мбэр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Миллибэр"
        End If

        If InStr(iSearch, iVal151, CompareMethod.Text) > 0 And InStr(iSearch, iVal150, CompareMethod.Text) = 0 Then 'бэр
            ' МИЛЛИБЭР is tested first and contains БЭР, so the guard is what keeps Миллибэр;
            ' without it, this block would replace it with Бэр.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Бэр"
        End If

        If InStr(iSearch, iVal152, CompareMethod.Text) > 0 Then 'мкР
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Микрорентген"
        End If

        If InStr(iSearch, iVal153, CompareMethod.Text) > 0 Then 'мР
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Миллирентген"
        End If

        If InStr(iSearch, iVal154, CompareMethod.Text) > 0 And InStr(iSearch, iVal152, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal153, CompareMethod.Text) = 0 Then 'Р
            frmM.CalcTabs.SelectedIndex = 1
            ' МИКРОРЕНТГЕН and МИЛЛИРЕНТГЕН are both tested before this block and contain РЕНТГЕН,
            ' so both must be absent for Рентген to be chosen.
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Рентген"
        End If

        If InStr(iSearch, iVal155, CompareMethod.Text) > 0 Then 'мкгр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Микрогрей"
        End If

        If InStr(iSearch, iVal156, CompareMethod.Text) > 0 Then 'рад
            ' This block has no guard, so "ГРАДУС" selects Радиация / Рад here and then Угловая
            ' мера / Градус in its own later block. The Град block skips it because ГРАДУС is
            ' present.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Рад"
        End If

        If InStr(iSearch, iVal157, CompareMethod.Text) > 0 And InStr(iSearch, iVal155, CompareMethod.Text) = 0 Then 'Гр
            ' Only МИКРОГРЕЙ is excluded, because it is the one tested before this block.
            ' "МИЛЛИГРЕЙ" selects Грей here and then Миллигрей just below.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Грей"
        End If

        If InStr(iSearch, iVal158, CompareMethod.Text) > 0 Then 'мГр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Миллигрей"
        End If

        If InStr(iSearch, iVal159, CompareMethod.Text) > 0 Then 'сГр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиация"
            frmM.cbConv.SelectedItem = "Сантигрей"
        End If

        '----------------РАДИОАКТИВНОСТЬ---------------
        If InStr(iSearch, iVal160, CompareMethod.Text) > 0 Then 'Бк
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиоактивность"
            frmM.cbConv.SelectedItem = "Беккерель"
        End If

        If InStr(iSearch, iVal161, CompareMethod.Text) > 0 Then 'кБк
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиоактивность"
            frmM.cbConv.SelectedItem = "Килобеккерель"
        End If

        If InStr(iSearch, iVal162, CompareMethod.Text) > 0 Then 'МБк
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиоактивность"
            frmM.cbConv.SelectedItem = "Мегабеккерель"
        End If

        If InStr(iSearch, iVal163, CompareMethod.Text) > 0 Then 'ГБк
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиоактивность"
            frmM.cbConv.SelectedItem = "Гигабеккерель"
        End If

        If InStr(iSearch, iVal164, CompareMethod.Text) > 0 Then 'мкКИ
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиоактивность"
            frmM.cbConv.SelectedItem = "Микрокюри"
        End If

        If InStr(iSearch, iVal165, CompareMethod.Text) > 0 Then 'мКи
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиоактивность"
            frmM.cbConv.SelectedItem = "Милликюри"
        End If

        If InStr(iSearch, iVal166, CompareMethod.Text) > 0 Then 'Рд
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Радиоактивность"
            frmM.cbConv.SelectedItem = "Резерфорд"
        End If

        If InStr(iSearch, iVal167, CompareMethod.Text) > 0 And InStr(iSearch, iVal164, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal165, CompareMethod.Text) = 0 Then 'Ки
            frmM.CalcTabs.SelectedIndex = 1
            ' МИКРОКЮРИ and МИЛЛИКЮРИ both come before this block and contain КЮРИ, which is why
            ' both must be absent.
            frmM.ListBox1.SelectedItem = "Радиоактивность"
            frmM.cbConv.SelectedItem = "Кюри"
        End If

        '-----------------ЭНЕРГИЯ-----------------------
        If InStr(iSearch, iVal168, CompareMethod.Text) > 0 Then 'МДж
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Мегаджоуль"
        End If

        If InStr(iSearch, iVal169, CompareMethod.Text) > 0 Then 'кДж
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Килоджоуль"
        End If

        If InStr(iSearch, iVal170, CompareMethod.Text) > 0 And InStr(iSearch, iVal168, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal169, CompareMethod.Text) = 0 And InStr(iSearch, iVal121, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal122, CompareMethod.Text) = 0 Then 'Дж
            frmM.CalcTabs.SelectedIndex = 1
            ' The four exclusions cover every key containing ДЖОУЛЬ that is tested earlier.
            ' "КИЛОДЖОУЛЬ" keeps Килоджоуль, and "ДЖОУЛЬВЧАС" keeps Мощность / Джоуль в час.
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Джоуль"
        End If

        If InStr(iSearch, iVal171, CompareMethod.Text) > 0 Then 'ккал
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Килокалория"
        End If

        If InStr(iSearch, iVal172, CompareMethod.Text) > 0 And InStr(iSearch, iVal171, CompareMethod.Text) = 0 Then 'кал
            frmM.CalcTabs.SelectedIndex = 1
            ' МЕГАКАЛОРИЯ also contains КАЛОРИЯ, but it is not excluded here: it selects Калория
            ' and is then replaced by the Мегакалория block further down.
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Калория"
        End If

        If InStr(iSearch, iVal173, CompareMethod.Text) > 0 Then 'кВт.ч
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Киловатт-час"
        End If

        If InStr(iSearch, iVal174, CompareMethod.Text) > 0 And InStr(iSearch, iVal173, CompareMethod.Text) = 0 Then 'Вт.ч
            frmM.CalcTabs.SelectedIndex = 1
            ' "КИЛОВАТТЧАС" goes through Ватт and Киловатт in Мощность, then Энергия /
            ' Киловатт-час. The guard stops this block from turning that into Ватт-час.
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Ватт-час"
        End If

        If InStr(iSearch, iVal175, CompareMethod.Text) > 0 Then 'Вт.с
            frmM.CalcTabs.SelectedIndex = 1
            ' "ВАТТСЕКУНДА" selects Мощность / Ватт before this block. It also contains СЕКУНДА,
            ' and the angular Секунда block excludes iVal175, so Энергия / Ватт-секунда stays.
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Ватт-секунда"
        End If

        If InStr(iSearch, iVal176, CompareMethod.Text) > 0 And InStr(iSearch, iVal120, CompareMethod.Text) = 0 Then 'Эрг
            frmM.CalcTabs.SelectedIndex = 1
            ' The guard keeps "ЭРГВСЕКУНДУ", already set to Мощность / Эрг в секунду, from being
            ' changed here to Энергия / Эрг.
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Эрг"
        End If

        If InStr(iSearch, iVal177, CompareMethod.Text) > 0 Then 'эВ
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Электронвольт"
        End If

        If InStr(iSearch, iVal178, CompareMethod.Text) > 0 Then 'кг.с.м
            frmM.CalcTabs.SelectedIndex = 1
            ' "КИЛОГРАММСИЛАМЕТР" selects Грамм, Килограмм and Метр before this block. The
            ' Килограмм-сила block excludes iVal178, and the Грамм-сила block sees КИЛОГРАММСИЛА,
            ' so it ends on Энергия / Килограмм-сила-метр.
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Килограмм-сила-метр"
        End If

        If InStr(iSearch, iVal179, CompareMethod.Text) > 0 Then 'Мкал
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Мегакалория"
        End If

        If InStr(iSearch, iVal180, CompareMethod.Text) > 0 Then 'тепл. ед.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Энергия"
            frmM.cbConv.SelectedItem = "Терм"
        End If

        '-------------СИЛА----------------------
        If InStr(iSearch, iVal181, CompareMethod.Text) > 0 Then 'меганьютон
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Меганьютон"
        End If

        If InStr(iSearch, iVal182, CompareMethod.Text) > 0 Then 'килоньютон
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Килоньютон"
        End If

        If InStr(iSearch, iVal183, CompareMethod.Text) > 0 Then 'декаНьютон
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Деканьютон"
        End If

        If InStr(iSearch, iVal184, CompareMethod.Text) > 0 And InStr(iSearch, iVal5, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal181, CompareMethod.Text) = 0 And InStr(iSearch, iVal182, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal183, CompareMethod.Text) = 0 Then 'Ньютон
            frmM.CalcTabs.SelectedIndex = 1
            ' "МЕГАНЬЮТОН" keeps Меганьютон because of the guard. "МИЛЛИНЬЮТОН" is not excluded:
            ' it selects Ньютон here and Миллиньютон just below.
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Ньютон"
        End If

        If InStr(iSearch, iVal185, CompareMethod.Text) > 0 Then 'мН
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Миллиньютон"
        End If

        If InStr(iSearch, iVal186, CompareMethod.Text) > 0 Then 'мкН
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Микроньютон"
        End If

        If InStr(iSearch, iVal187, CompareMethod.Text) > 0 Then 'тс
            frmM.CalcTabs.SelectedIndex = 1
            ' "ТОННАСИЛА" selects Масса / Тонна earlier and is moved to Сила / Тонна-сила here.
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Тонна-сила"
        End If

        If InStr(iSearch, iVal188, CompareMethod.Text) > 0 And InStr(iSearch, iVal119, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal178, CompareMethod.Text) = 0 Then 'кг.с
            frmM.CalcTabs.SelectedIndex = 1
            ' Both excluded keys contain КИЛОГРАММСИЛА and are tested before this block; without
            ' the guard, "КИЛОГРАММСИЛАМС" would end on Сила instead of Мощность.
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Килограмм-сила"
        End If

        If InStr(iSearch, iVal189, CompareMethod.Text) > 0 Then 'грейв-сила
            frmM.CalcTabs.SelectedIndex = 1
            ' "ГРЕЙВСИЛА" first matches ГРЕЙ and selects Радиация / Грей; this later block moves
            ' it to Сила.
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Грейв-сила"
        End If

        If InStr(iSearch, iVal190, CompareMethod.Text) > 0 And InStr(iSearch, iVal188, CompareMethod.Text) = 0 Then 'гс
            frmM.CalcTabs.SelectedIndex = 1
            ' ГРАММСИЛА occurs inside КИЛОГРАММСИЛА, which is tested earlier, and inside every key
            ' that contains КИЛОГРАММСИЛА, so this one guard covers all of them.
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Грамм-сила"
        End If

        If InStr(iSearch, iVal191, CompareMethod.Text) > 0 Then 'миллигрейв-сила
            frmM.CalcTabs.SelectedIndex = 1
            ' "МИЛЛИГРЕЙВСИЛА" selects Грей, then Миллигрей, then Грейв-сила, and this block, the
            ' last of the four, leaves Сила / Миллигрейв-сила.
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Миллигрейв-сила"
        End If

        If InStr(iSearch, iVal192, CompareMethod.Text) > 0 And InStr(iSearch, iVal111, CompareMethod.Text) = 0 Then 'фунт-сила
            frmM.CalcTabs.SelectedIndex = 1
            ' ФУНТСИЛАКВДЮЙМ is tested earlier and contains ФУНТСИЛА; the guard keeps its Давление
            ' choice. ФУНТСИЛЫДЮЙМ spells СИЛЫ and does not match here at all.
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Фунт-сила"
        End If

        If InStr(iSearch, iVal193, CompareMethod.Text) > 0 Then 'унция силы
            frmM.CalcTabs.SelectedIndex = 1
            ' УНЦИЯСИЛА does not contain УНЦИЯoz, so this query never selects Масса / Унция first.
            ' Only УНЦИЯСИЛЫДЮЙМ, with СИЛЫ, reaches the Момент силы unit.
            frmM.ListBox1.SelectedItem = "Сила"
            frmM.cbConv.SelectedItem = "Унция-сила"
        End If

        '--------------МОМЕНТ СИЛЫ-----------------
        If InStr(iSearch, iVal194, CompareMethod.Text) > 0 Then 'Ньютон-метр
            ' "НЬЮТОНМЕТР" contains НЬЮТОН and МЕТР, whose earlier blocks select Сила and
            ' Расстояние. This block runs after both and leaves Момент силы selected.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Ньютон-метр"
        End If

        If InStr(iSearch, iVal195, CompareMethod.Text) > 0 Then 'Ньютон-сантиметр
            frmM.CalcTabs.SelectedIndex = 1
            ' "НЬЮТОНСАНТИМЕТР" selects Сантиметр, which the Метр guard leaves in place, then Сила
            ' / Ньютон, then Момент силы here. It does not contain НЬЮТОНМЕТР, because САНТИ sits
            ' in between.
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Ньютон-сантиметр"
        End If

        If InStr(iSearch, iVal196, CompareMethod.Text) > 0 Then 'Дина-метр
            frmM.CalcTabs.SelectedIndex = 1
            ' "ДИНАМЕТР" selects Расстояние / Метр earlier and ends here. ДИНАСАНТИМЕТР passes
            ' through Сантиметр instead.
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Дина-метр"
        End If

        If InStr(iSearch, iVal197, CompareMethod.Text) > 0 Then 'Дина-сантиметр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Дина-сантиметр"
        End If

        If InStr(iSearch, iVal198, CompareMethod.Text) > 0 Then 'Тонна силы - метр
            frmM.CalcTabs.SelectedIndex = 1
            ' "ТОННАСИЛЫМЕТР" selects Масса / Тонна and Расстояние / Метр before this block. It
            ' does not contain ТОННАСИЛА, so the Сила section is never involved.
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Тонна силы - метр"
        End If

        If InStr(iSearch, iVal199, CompareMethod.Text) > 0 Then 'Тонна силы - сантиметр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Тонна силы - сантиметр"
        End If

        If InStr(iSearch, iVal200, CompareMethod.Text) > 0 Then 'Килограмм силы - метр
            frmM.CalcTabs.SelectedIndex = 1
            ' "КИЛОГРАММСИЛЫМЕТР" goes through Грамм, Килограмм and Метр first. It contains
            ' ГРАММСИЛЫМЕТР, and the guard two blocks below keeps that block from overwriting this
            ' unit.
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Килограмм силы - метр"
        End If

        If InStr(iSearch, iVal201, CompareMethod.Text) > 0 Then 'Килограмм силы - сантиметр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Килограмм силы - сантиметр"
        End If

        If InStr(iSearch, iVal202, CompareMethod.Text) > 0 And InStr(iSearch, iVal200, CompareMethod.Text) = 0 Then 'Грамм силы - метр
            ' Without the guard, "КИЛОГРАММСИЛЫМЕТР" would match here after its own block and end
            ' on Грамм силы - метр; the next block uses the same pattern for the САНТИМЕТР pair.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Грамм силы - метр"
        End If

        If InStr(iSearch, iVal203, CompareMethod.Text) > 0 And InStr(iSearch, iVal201, CompareMethod.Text) = 0 Then 'Грамм силы - сантиметр
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Грамм силы - сантиметр"
        End If

        If InStr(iSearch, iVal204, CompareMethod.Text) > 0 Then 'Фунт силы - дюйм
            frmM.CalcTabs.SelectedIndex = 1
            ' "ФУНТСИЛЫДЮЙМ" selects Расстояние / Дюйм before this block. ФУНТСИЛЫФУТ passes
            ' through Фут in the same way.
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Фунт силы - дюйм"
        End If

        If InStr(iSearch, iVal205, CompareMethod.Text) > 0 Then 'Фунт силы - фут
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Фунт силы - фут"
        End If

        If InStr(iSearch, iVal206, CompareMethod.Text) > 0 Then 'Унция силы - дюйм
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Момент силы"
            frmM.cbConv.SelectedItem = "Унция силы - дюйм"
        End If

        ''---------------УГЛОВАЯ МЕРА-------------
        If InStr(iSearch, iVal207, CompareMethod.Text) > 0 Then 'Окружность
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая мера"
            frmM.cbConv.SelectedItem = "Окружность"
        End If

        If InStr(iSearch, iVal208, CompareMethod.Text) > 0 Then 'Секстант
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая мера"
            frmM.cbConv.SelectedItem = "Секстант"
        End If

        If InStr(iSearch, iVal209, CompareMethod.Text) > 0 Then 'Радиан
            ' "РАДИАН" contains РАД from the Радиация section. This block is tested later and
            ' moves the selection to Угловая мера.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая мера"
            frmM.cbConv.SelectedItem = "Радиан"
        End If

        If InStr(iSearch, iVal210, CompareMethod.Text) > 0 Then 'Градус
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая мера"
            frmM.cbConv.SelectedItem = "Градус"
        End If

        If InStr(iSearch, iVal211, CompareMethod.Text) > 0 And InStr(iSearch, iVal210, CompareMethod.Text) = 0 Then 'Град
            frmM.CalcTabs.SelectedIndex = 1
            ' Every key that contains ГРАД also contains ГРАДУС, except ГРАД itself, so this guard
            ' means only a query without ГРАДУС selects Град.
            frmM.ListBox1.SelectedItem = "Угловая мера"
            frmM.cbConv.SelectedItem = "Град"
        End If

        If InStr(iSearch, iVal212, CompareMethod.Text) > 0 And InStr(iSearch, iVal81, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal83, CompareMethod.Text) = 0 Then 'Минута
            frmM.CalcTabs.SelectedIndex = 1
            ' Both excluded keys are speed keys tested earlier. "МИНУТАНАМИЛЮ" therefore keeps
            ' Скорость / Минута на милю instead of moving to Угловая мера.
            frmM.ListBox1.SelectedItem = "Угловая мера"
            frmM.cbConv.SelectedItem = "Минута"
        End If

        If InStr(iSearch, iVal213, CompareMethod.Text) > 0 And InStr(iSearch, iVal82, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal84, CompareMethod.Text) = 0 And InStr(iSearch, iVal85, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal175, CompareMethod.Text) = 0 Then 'Секунда
            frmM.CalcTabs.SelectedIndex = 1
            ' The four exclusions cover the earlier keys that contain СЕКУНДА. "ВАТТСЕКУНДА" keeps
            ' Энергия / Ватт-секунда, and "СЕКУНДАНАМИЛЮ" keeps its Скорость unit.
            frmM.ListBox1.SelectedItem = "Угловая мера"
            frmM.cbConv.SelectedItem = "Секунда"
        End If

        '----------------УГЛОВАЯ СКОРОСТЬ----------------
        If InStr(iSearch, iVal214, CompareMethod.Text) > 0 Then 'радиан в сутки
            ' These keys also contain РАД, РАДИАН, ГРАДУС or СУТКИ from earlier sections. They are
            ' tested later, so Угловая скорость stays selected.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Радиан в сутки"
        End If

        If InStr(iSearch, iVal215, CompareMethod.Text) > 0 Then 'радиан в час
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Радиан в час"
        End If

        If InStr(iSearch, iVal216, CompareMethod.Text) > 0 Then 'радиан в минуту
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Радиан в минуту"
        End If

        If InStr(iSearch, iVal217, CompareMethod.Text) > 0 Then 'радиан в секунду
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Радиан в секунду"
        End If

        If InStr(iSearch, iVal218, CompareMethod.Text) > 0 Then 'градус в сутки
            frmM.CalcTabs.SelectedIndex = 1
            ' "ГРАДУСВСУТКИ" selects Время / Сутки, Радиация / Рад and Угловая мера / Градус,
            ' while the Град block is skipped. It then ends here on Угловая скорость / Градус в
            ' сутки.
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Градус в сутки"
        End If

        If InStr(iSearch, iVal219, CompareMethod.Text) > 0 Then 'ГРАДУС в час
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Градус в час"
        End If

        If InStr(iSearch, iVal220, CompareMethod.Text) > 0 Then 'Градус в минуту
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Градус в минуту"
        End If

        If InStr(iSearch, iVal221, CompareMethod.Text) > 0 Then 'Градус в секунду
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Градус в секунду"
        End If

        If InStr(iSearch, iVal222, CompareMethod.Text) > 0 Then 'оборот в сутки
            frmM.CalcTabs.SelectedIndex = 1
            ' "ОБОРОТВСУТКИ" contains СУТКИ and passes through Время first. ОБОРОТВНЕДЕЛЮ does not
            ' contain НЕДЕЛИ, so it reaches its block below without any earlier match.
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Оборот в сутки"
        End If

        If InStr(iSearch, iVal223, CompareMethod.Text) > 0 Then 'оборот в час
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Оборот в час"
        End If

        If InStr(iSearch, iVal224, CompareMethod.Text) > 0 Then 'оборот в минуту
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Оборот в минуту"
        End If

        If InStr(iSearch, iVal225, CompareMethod.Text) > 0 Then 'оборот в секунду
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Оборот в секунду"
        End If

        If InStr(iSearch, iVal226, CompareMethod.Text) > 0 Then 'оборот в неделю
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Угловая скорость"
            frmM.cbConv.SelectedItem = "Оборот в неделю"
        End If

        '---------------------ОБЪЕМНАЯ СКОРОСТЬ------------------
        If InStr(iSearch, iVal227, CompareMethod.Text) > 0 Then 'Куб.м на секунду
            frmM.CalcTabs.SelectedIndex = 1
            ' "КУБИЧЕСКИЙМЕТРВСЕКУНДУ" selects Метр, then Скорость / Метр в секунду, then Объем /
            ' Кубический метр, and ends here. The Куб figure block skips it because it contains
            ' КУБИЧЕСКИЙ.
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Кубический метр в секунду"
        End If

        If InStr(iSearch, iVal228, CompareMethod.Text) > 0 Then 'Куб.м на минуту
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Кубический метр в минуту"
        End If

        If InStr(iSearch, iVal229, CompareMethod.Text) > 0 Then 'Куб.м на час
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Кубический метр в час"
        End If

        If InStr(iSearch, iVal230, CompareMethod.Text) > 0 Then 'Куб.м на сутки
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Кубический метр в сутки"
        End If

        If InStr(iSearch, iVal231, CompareMethod.Text) > 0 Then 'Куб.м на год
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Кубический метр в год"
        End If

        If InStr(iSearch, iVal232, CompareMethod.Text) > 0 Then 'литр на секунду
            ' The litre-flow keys contain ЛИТР, and the daily one also contains СУТКИ; these later
            ' blocks override the Объем and Время choices.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Литр в секунду"
        End If

        If InStr(iSearch, iVal233, CompareMethod.Text) > 0 Then 'литр на минуту
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Литр в минуту"
        End If

        If InStr(iSearch, iVal234, CompareMethod.Text) > 0 Then 'литр на час
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Литр в час"
        End If

        If InStr(iSearch, iVal235, CompareMethod.Text) > 0 Then 'литр на сутки
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Литр в сутки"
        End If

        If InStr(iSearch, iVal236, CompareMethod.Text) > 0 Then 'литр на год
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Литр в год"
        End If

        If InStr(iSearch, iVal237, CompareMethod.Text) > 0 Then 'куб.ф на секунду
            frmM.CalcTabs.SelectedIndex = 1
            ' The cubic-foot flow keys contain ФУТ, and the per-minute one also contains
            ' ФУТВМИНУТУ, so they pass through Расстояние and possibly Скорость before these
            ' blocks.
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Кубический фут в секунду"
        End If

        If InStr(iSearch, iVal238, CompareMethod.Text) > 0 Then 'куб.ф на минуту
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Кубический фут в минуту"
        End If

        If InStr(iSearch, iVal239, CompareMethod.Text) > 0 Then 'куб.ф на час
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Объемная скорость"
            frmM.cbConv.SelectedItem = "Кубический фут в час"
        End If

        ''-------------------МАССОВАЯ СКОРОСТЬ---------------------
        If InStr(iSearch, iVal240, CompareMethod.Text) > 0 Then 'тонна на секунду
            ' The mass-flow keys contain ТОННА, ГРАММ or КИЛОГРАММ, and some contain СУТКИ; being
            ' tested after those, they leave Массовая скорость selected.
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Тонна в секунду"
        End If

        If InStr(iSearch, iVal241, CompareMethod.Text) > 0 Then 'тонна на минуту
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Тонна в минуту"
        End If

        If InStr(iSearch, iVal242, CompareMethod.Text) > 0 Then 'тонна на час
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Тонна в час"
        End If

        If InStr(iSearch, iVal243, CompareMethod.Text) > 0 Then 'тонна на сутки
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Тонна в сутки"
        End If

        ' Here the blocks are not in field order: the gram keys iVal248 to iVal251 are tested
        ' before the kilogram keys iVal244 to iVal247. Each kilogram-flow key contains the
        ' matching gram-flow key, and this order lets the kilogram block come second and win.
        If InStr(iSearch, iVal248, CompareMethod.Text) > 0 Then 'грамм на секунду
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Грамм в секунду"
        End If

        If InStr(iSearch, iVal249, CompareMethod.Text) > 0 Then 'грамм на минуту
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Грамм в минуту"
        End If

        If InStr(iSearch, iVal250, CompareMethod.Text) > 0 Then 'Грамм на час
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Грамм в час"
        End If

        If InStr(iSearch, iVal251, CompareMethod.Text) > 0 Then 'Грамм на сутки
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Грамм в сутки"
        End If

        If InStr(iSearch, iVal244, CompareMethod.Text) > 0 Then 'килограмм на секунду
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Килограмм в секунду"
        End If

        If InStr(iSearch, iVal245, CompareMethod.Text) > 0 Then 'килограмм на минуту
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Килограмм в минуту"
        End If

        If InStr(iSearch, iVal246, CompareMethod.Text) > 0 Then 'килограмм на час
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Килограмм в час"
        End If

        If InStr(iSearch, iVal247, CompareMethod.Text) > 0 Then 'килограмм на сутки
            frmM.CalcTabs.SelectedIndex = 1
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Килограмм в сутки"
        End If

        If InStr(iSearch, iVal252, CompareMethod.Text) > 0 Then 'тонна на год
            frmM.CalcTabs.SelectedIndex = 1
            ' "ТОННАВГОД" selects Масса / Тонна first. It does not contain ГОДЫ, so the Время
            ' section is not involved.
            frmM.ListBox1.SelectedItem = "Массовая скорость"
            frmM.cbConv.SelectedItem = "Тонна в год"
        End If

        '---------------------ПЛОСКИЕ ФИГУРЫ--------------------
        If InStr(iSearch, iVal253, CompareMethod.Text) > 0 Then 'Треугольник
            ' Figure entries switch to tab 2, pick the figure in ListBox2, then choose a formula
            ' in cbFormalList by position. The index counts the items cbFormalList holds after the
            ' figure is chosen, so reordering that list changes which formula opens. An index at
            ' or beyond its item count makes the ComboBox throw ArgumentOutOfRangeException. A
            ' converter match followed by a figure match still leaves tab 2 shown, since this
            ' block runs later.
            frmM.CalcTabs.SelectedIndex = 2
            frmM.ListBox2.SelectedItem = "Треугольник"
            frmM.cbFormalList.SelectedIndex = 0
        End If

        If InStr(iSearch, iVal254, CompareMethod.Text) > 0 And InStr(iSearch, iVal107, CompareMethod.Text) = 0 And
           InStr(iSearch, iVal108, CompareMethod.Text) = 0 Then 'Сфера
            frmM.CalcTabs.SelectedIndex = 2
            frmM.ListBox2.SelectedItem = "Сфера"
            frmM.cbFormalList.SelectedIndex = 0
        End If

        If InStr(iSearch, iVal255, CompareMethod.Text) > 0 Then 'Трапеция
            frmM.CalcTabs.SelectedIndex = 2
            frmM.ListBox2.SelectedItem = "Трапеция"
            frmM.cbFormalList.SelectedIndex = 0
        End If

        If InStr(iSearch, iVal256, CompareMethod.Text) > 0 Then 'Окружность
            frmM.CalcTabs.SelectedIndex = 2
            frmM.ListBox2.SelectedItem = "Окружность"
            frmM.cbFormalList.SelectedIndex = 0
        End If

        If InStr(iSearch, iVal257, CompareMethod.Text) > 0 Then 'Параллелепипед
            frmM.CalcTabs.SelectedIndex = 2
            ' The Куб block further down also selects Параллелепипед, with formula 1. A query
            ' holding both words ends on that formula, because the Куб block is tested later.
            frmM.ListBox2.SelectedItem = "Параллелепипед"
            frmM.cbFormalList.SelectedIndex = 0
        End If

        If InStr(iSearch, iVal258, CompareMethod.Text) > 0 Then 'Ромб
            frmM.CalcTabs.SelectedIndex = 2
            frmM.ListBox2.SelectedItem = "Ромб"
            frmM.cbFormalList.SelectedIndex = 0
        End If

        If InStr(iSearch, iVal259, CompareMethod.Text) > 0 Then 'Цилиндр
            frmM.CalcTabs.SelectedIndex = 2
            frmM.CalcTabs.SelectedIndex = 2
            frmM.ListBox2.SelectedItem = "Цилиндр"
            frmM.cbFormalList.SelectedIndex = 0
        End If

        If InStr(iSearch, iVal260, CompareMethod.Text) > 0 Then 'Прямоугольный треугольник
            frmM.CalcTabs.SelectedIndex = 2
            ' This query also contains ТРЕУГОЛЬНИК, whose earlier block chose formula 0. This
            ' block runs later and sets index 1, and the two triangle blocks below likewise
            ' override with indices 2 and 3.
            frmM.ListBox2.SelectedItem = "Треугольник"
            frmM.cbFormalList.SelectedIndex = 1
        End If

        If InStr(iSearch, iVal261, CompareMethod.Text) > 0 Then 'Равнобедренный треугольник
            frmM.CalcTabs.SelectedIndex = 2
            frmM.ListBox2.SelectedItem = "Треугольник"
            frmM.cbFormalList.SelectedIndex = 2
        End If

        If InStr(iSearch, iVal262, CompareMethod.Text) > 0 Then 'Равносторонний треугольник
            frmM.CalcTabs.SelectedIndex = 2
            frmM.ListBox2.SelectedItem = "Треугольник"
            frmM.cbFormalList.SelectedIndex = 3
        End If

        '-------------------- ОБЪЕМ----------------------------

        If InStr(iSearch, iVal266, CompareMethod.Text) > 0 Then 'Шар
            frmM.CalcTabs.SelectedIndex = 2
            ' ШАР, iVal266, is tested before iVal263 to iVal265, which all begin with it.
            ' "ШАРОВОЙСЕКТОР" selects Сфера with formula 0 here and then formula 3 in its own
            ' block.
            frmM.ListBox2.SelectedItem = "Сфера"
            frmM.cbFormalList.SelectedIndex = 0
        End If

        If InStr(iSearch, iVal263, CompareMethod.Text) > 0 Then 'Шаровой слой
            frmM.CalcTabs.SelectedIndex = 2
            ' None of the three ШАРОВОЙ keys contains another, so their relative order does not
            ' matter. Only the formula index separates them, and it is tied to positions in
            ' cbFormalList, not to the order of these blocks.
            frmM.ListBox2.SelectedItem = "Сфера"
            frmM.cbFormalList.SelectedIndex = 2
        End If

        If InStr(iSearch, iVal264, CompareMethod.Text) > 0 Then 'Шаровой сектор
            frmM.CalcTabs.SelectedIndex = 2
            frmM.ListBox2.SelectedItem = "Сфера"
            frmM.cbFormalList.SelectedIndex = 3
        End If

        If InStr(iSearch, iVal265, CompareMethod.Text) > 0 Then 'Шаровой сегмент
            frmM.CalcTabs.SelectedIndex = 2
            frmM.ListBox2.SelectedItem = "Сфера"
            frmM.cbFormalList.SelectedIndex = 1
        End If

        If InStr(iSearch, iVal267, CompareMethod.Text) > 0 And InStr(iSearch, "КУБИЧЕСКИЙ", CompareMethod.Text) = 0 And
           InStr(iSearch, "НАКУБ", CompareMethod.Text) = 0 Then 'Куб
            ' The cubic units' keys hold КУБ within КУБИЧЕСКИЙ or НАКУБ; such queries keep their
            ' converter selection.
            frmM.CalcTabs.SelectedIndex = 2
            frmM.ListBox2.SelectedItem = "Параллелепипед"
            frmM.cbFormalList.SelectedIndex = 1
        End If

        If InStr(iSearch, iVal268, CompareMethod.Text) > 0 Then 'Конус
            frmM.CalcTabs.SelectedIndex = 2
            ' КОНУС contains no other key and occurs inside none. This block is tested last, so in
            ' a query that also holds another key it decides the final selection.
            frmM.ListBox2.SelectedItem = "Конус"
            frmM.cbFormalList.SelectedIndex = 0
        End If
    End Sub
End Class
