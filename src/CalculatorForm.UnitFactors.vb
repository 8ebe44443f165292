' Turns a unit name into a pair of numbers: RealPart holds the unit's size relative to a base unit
' of its kind, and ImaginaryPart holds a category code (1 length, 2 area, 3 volume, 4 mass, 5
' pressure, 6 energy, 7 force, 8 temperature, 9 speed, 10 power, 100 unrecognised). The fields
' carry a factor and a code, not the parts of a complex number. Factors are comparable only within
' one code, where the ratio of two RealParts is how many of the second unit make one of the first.
' Temperature is the exception, because its RealPart is an offset rather than a scale. The
' function keeps no state, so it can be called in any order and as often as needed.
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Most units are accepted in three spellings: the full label with the symbol in full-width
    ''' parentheses, the Chinese name alone, and the bare symbol. Some units accept only one form,
    ''' such as the light year and the imperial and US volume units. Each arm sets both fields on
    ''' the implicit return variable ResolveUnit, and that is what the caller gets back.
    ''' </summary>
    Function ResolveUnit(ByVal danwei As String) As fushu
        ' Select Case tests the arms from the top and takes the first string that matches. A name
        ' listed twice would therefore always resolve to the earlier arm. Under case-sensitive
        ' comparison (the Option Compare Binary default), "A" (angstrom, length) and "a" (are,
        ' area) stay distinct. Under Option Compare Text the angstrom arm would win for both. A
        ' Nothing or empty name matches no arm and falls to Case Else.
        Select Case danwei
            ' Length factors are measured in 尺, which is 1 below, and one metre is 3 尺. Every
            ' metric length is therefore its size in metres times 3. Example: km 3000 divided by m
            ' 3 gives 1000 metres per kilometre.
            Case "千米（km）", "千米", "km"
                ResolveUnit.RealPart = 3000 : ResolveUnit.ImaginaryPart = 1
            Case "米（m）", "米", "m"
                ResolveUnit.RealPart = 3 : ResolveUnit.ImaginaryPart = 1
            Case "分米（dm）", "分米", "dm"
                ResolveUnit.RealPart = 0.3 : ResolveUnit.ImaginaryPart = 1
            Case "厘米（cm）", "厘米", "cm"
                ResolveUnit.RealPart = 0.03 : ResolveUnit.ImaginaryPart = 1
            Case "毫米（mm）", "毫米", "mm"
                ResolveUnit.RealPart = 0.003 : ResolveUnit.ImaginaryPart = 1
            Case "丝米（dmm）", "丝米", "dmm"
                ResolveUnit.RealPart = 0.0003 : ResolveUnit.ImaginaryPart = 1
            Case "忽米（cmm）", "忽米", "cmm"
                ResolveUnit.RealPart = 0.00003 : ResolveUnit.ImaginaryPart = 1
            Case "微米（μm）", "微米", "μm"
                ResolveUnit.RealPart = 0.000003 : ResolveUnit.ImaginaryPart = 1
            Case "纳米（nm）", "纳米", "nm"
                ResolveUnit.RealPart = 0.000000003 : ResolveUnit.ImaginaryPart = 1
            Case "埃（A）", "埃", "A"
                ResolveUnit.RealPart = 0.0000000003 : ResolveUnit.ImaginaryPart = 1
            ' The light year matches only this Chinese name and has no symbol form.
            Case "光年"
                ResolveUnit.RealPart = 2.838E+16 : ResolveUnit.ImaginaryPart = 1
            ' The traditional units 丈, 尺, 寸, 分, 厘 and 毫 step by powers of ten around 尺, and 引 is
            ' 10 丈. 里 breaks the pattern at 1500 尺, which is 15 引.
            Case "里"
                ResolveUnit.RealPart = 1500 : ResolveUnit.ImaginaryPart = 1
            Case "引"
                ResolveUnit.RealPart = 100 : ResolveUnit.ImaginaryPart = 1
            Case "丈"
                ResolveUnit.RealPart = 10 : ResolveUnit.ImaginaryPart = 1
            Case "尺"
                ResolveUnit.RealPart = 1 : ResolveUnit.ImaginaryPart = 1
            Case "寸"
                ResolveUnit.RealPart = 0.1 : ResolveUnit.ImaginaryPart = 1
            Case "分"
                ResolveUnit.RealPart = 0.01 : ResolveUnit.ImaginaryPart = 1
            Case "厘"
                ResolveUnit.RealPart = 0.001 : ResolveUnit.ImaginaryPart = 1
            Case "毫"
                ResolveUnit.RealPart = 0.0001 : ResolveUnit.ImaginaryPart = 1
            ' Imperial lengths use the same 尺 basis. A foot is 0.9144 because 0.3048 m × 3 =
            ' 0.9144, a yard is three of those (2.7432), and an inch is a twelfth (0.0762).
            Case "海里（nmi）", "海里", "nmi"
                ResolveUnit.RealPart = 5556 : ResolveUnit.ImaginaryPart = 1
            Case "英里（mi）", "英里", "mi"
                ResolveUnit.RealPart = 4828.032 : ResolveUnit.ImaginaryPart = 1
            Case "竿（rd）", "竿", "rd"
                ResolveUnit.RealPart = 15.0876 : ResolveUnit.ImaginaryPart = 1
            Case "码（yd）", "码", "yd"
                ResolveUnit.RealPart = 2.7432 : ResolveUnit.ImaginaryPart = 1
            Case "英尺（ft）", "英尺", "ft"
                ResolveUnit.RealPart = 0.9144 : ResolveUnit.ImaginaryPart = 1
            Case "英寸（in）", "英寸", "in"
                ResolveUnit.RealPart = 0.0762 : ResolveUnit.ImaginaryPart = 1
            Case "英寻（fa）", "英寻", "fa"
                ResolveUnit.RealPart = 5.4864 : ResolveUnit.ImaginaryPart = 1
            Case "弗隆（fur）", "弗隆", "fur"
                ResolveUnit.RealPart = 603.504 : ResolveUnit.ImaginaryPart = 1
            ' Area factors are in square 尺, which is 1. Each metric factor is the square of its
            ' length factor: the square metre is 3 × 3 = 9 and the square kilometre is 3000 × 3000
            ' = 9,000,000.
            Case "平方千米（sq km）", "平方千米", "sq km"
                ResolveUnit.RealPart = 9000000 : ResolveUnit.ImaginaryPart = 2
            ' The hectare and the are follow from square metres: 10,000 × 9 = 90,000 and 100 × 9 =
            ' 900.
            Case "公顷（ha）", "公顷", "ha"
                ResolveUnit.RealPart = 90000 : ResolveUnit.ImaginaryPart = 2
            Case "公亩（a）", "公亩", "a"
                ResolveUnit.RealPart = 900 : ResolveUnit.ImaginaryPart = 2
            Case "平方米（sq m）", "平方米", "sq m"
                ResolveUnit.RealPart = 9 : ResolveUnit.ImaginaryPart = 2
            Case "平方分米（sq dm）", "平方分米", "sq dm"
                ResolveUnit.RealPart = 0.09 : ResolveUnit.ImaginaryPart = 2
            Case "平方厘米（sq cm）", "平方厘米", "sq cm"
                ResolveUnit.RealPart = 0.0009 : ResolveUnit.ImaginaryPart = 2
            Case "平方毫米（sq mm）", "平方毫米", "sq mm"
                ResolveUnit.RealPart = 0.000009 : ResolveUnit.ImaginaryPart = 2
            Case "平方里"
                ResolveUnit.RealPart = 2250000 : ResolveUnit.ImaginaryPart = 2
            Case "平方丈"
                ResolveUnit.RealPart = 100 : ResolveUnit.ImaginaryPart = 2
            Case "平方尺"
                ResolveUnit.RealPart = 1 : ResolveUnit.ImaginaryPart = 2
            Case "平方寸"
                ResolveUnit.RealPart = 0.01 : ResolveUnit.ImaginaryPart = 2
            Case "平方分"
                ResolveUnit.RealPart = 0.0001 : ResolveUnit.ImaginaryPart = 2
            Case "平方厘"
                ResolveUnit.RealPart = 0.000001 : ResolveUnit.ImaginaryPart = 2
            Case "平方毫"
                ResolveUnit.RealPart = 0.00000001 : ResolveUnit.ImaginaryPart = 2
            ' 市顷 is 100 市亩 here: 600,000 against 6000 square 尺.
            Case "市顷"
                ResolveUnit.RealPart = 600000 : ResolveUnit.ImaginaryPart = 2
            Case "市亩"
                ResolveUnit.RealPart = 6000 : ResolveUnit.ImaginaryPart = 2
            Case "英亩"
                ResolveUnit.RealPart = 36421.74 : ResolveUnit.ImaginaryPart = 2
            Case "平方英里（sq mi）", "平方英里", "sq mi"
                ResolveUnit.RealPart = 23310000 : ResolveUnit.ImaginaryPart = 2
            ' Imperial areas are squares of the imperial length factors above. For example,
            ' 15.0876² ≈ 227.6357, 2.7432² = 7.52514624, 0.9144² = 0.83612736 and 0.0762² =
            ' 0.00580644.
            Case "平方竿（sq rd）", "平方竿", "sq rd"
                ResolveUnit.RealPart = 227.63567376 : ResolveUnit.ImaginaryPart = 2
            Case "平方码（sq yd）", "平方码", "sq yd"
                ResolveUnit.RealPart = 7.52514624 : ResolveUnit.ImaginaryPart = 2
            Case "平方英尺（sq ft）", "平方英尺", "sq ft"
                ResolveUnit.RealPart = 0.83612736 : ResolveUnit.ImaginaryPart = 2
            Case "平方英寸（sq in）", "平方英寸", "sq in"
                ResolveUnit.RealPart = 0.00580644 : ResolveUnit.ImaginaryPart = 2
            Case "靶恩（b）", "靶恩", "b"
                ResolveUnit.RealPart = 9.0E-28 : ResolveUnit.ImaginaryPart = 2
            ' Volume factors are in litres, not cubic 尺. The cubic decimetre and the litre are
            ' both 1 and the cubic metre is 1000, so a volume factor is not the cube of the
            ' matching length factor.
            Case "立方米（cu m）", "立方米", "cu m"
                ResolveUnit.RealPart = 1000 : ResolveUnit.ImaginaryPart = 3
            Case "立方分米（cu dm）", "立方分米", "cu dm"
                ResolveUnit.RealPart = 1 : ResolveUnit.ImaginaryPart = 3
            Case "立方厘米（cu cm）", "立方厘米", "cu cm"
                ResolveUnit.RealPart = 0.001 : ResolveUnit.ImaginaryPart = 3
            Case "立方毫米（cu mm）", "立方毫米", "cu mm"
                ResolveUnit.RealPart = 0.000001 : ResolveUnit.ImaginaryPart = 3
            ' The traditional volume units 石, 斗, 合, 勺 and 撮 are powers of ten of the litre, with 升
            ' at 1.
            Case "石"
                ResolveUnit.RealPart = 100 : ResolveUnit.ImaginaryPart = 3
            Case "斗"
                ResolveUnit.RealPart = 10 : ResolveUnit.ImaginaryPart = 3
            Case "升（l）", "升", "l"
                ResolveUnit.RealPart = 1 : ResolveUnit.ImaginaryPart = 3
            Case "合"
                ResolveUnit.RealPart = 0.1 : ResolveUnit.ImaginaryPart = 3
            Case "勺"
                ResolveUnit.RealPart = 0.01 : ResolveUnit.ImaginaryPart = 3
            Case "撮"
                ResolveUnit.RealPart = 0.001 : ResolveUnit.ImaginaryPart = 3
            ' 撮 above and the millilitre share 0.001, so converting between them gives exactly 1.
            Case "毫升（ml）", "毫升", "ml"
                ResolveUnit.RealPart = 0.001 : ResolveUnit.ImaginaryPart = 3
            Case "立方码（cu yd）", "立方码", "cu yd"
                ResolveUnit.RealPart = 764.5588704 : ResolveUnit.ImaginaryPart = 3
            Case "立方英尺（cu ft）", "立方英尺", "cu ft"
                ResolveUnit.RealPart = 28.3169952 : ResolveUnit.ImaginaryPart = 3
            Case "立方英寸（cu in）", "立方英寸", "cu in"
                ResolveUnit.RealPart = 0.01638715 : ResolveUnit.ImaginaryPart = 3
            ' The imperial and US volume units match only their full label with the symbol. Bare
            ' symbols such as "gal" or "qt" reach Case Else.
            Case "英桶（barrel）"
                ResolveUnit.RealPart = 163.65924 : ResolveUnit.ImaginaryPart = 3
            Case "英蒲式耳（bu）"
                ResolveUnit.RealPart = 36.36872 : ResolveUnit.ImaginaryPart = 3
            Case "英配克（pk）"
                ResolveUnit.RealPart = 9.09218 : ResolveUnit.ImaginaryPart = 3
            ' Each smaller imperial unit divides the one above it: 4.54609 / 4 = 1.1365225
            ' (quart), / 2 = 0.56826125 (pint), / 4 = 0.1420653125 (gill), / 5 = 0.0284130625
            ' (fluid ounce) and / 8 = 0.0035516328125 (dram).
            Case "英加伦（gal）"
                ResolveUnit.RealPart = 4.54609 : ResolveUnit.ImaginaryPart = 3
            Case "英夸脱（qt）"
                ResolveUnit.RealPart = 1.1365225 : ResolveUnit.ImaginaryPart = 3
            Case "英品脱（pt）"
                ResolveUnit.RealPart = 0.56826125 : ResolveUnit.ImaginaryPart = 3
            Case "英及耳（gi）"
                ResolveUnit.RealPart = 0.1420653125 : ResolveUnit.ImaginaryPart = 3
            Case "英液量盎司（fl oz）"
                ResolveUnit.RealPart = 0.0284130625 : ResolveUnit.ImaginaryPart = 3
            Case "英液量打兰（fl dr）"
                ResolveUnit.RealPart = 0.0035516328125 : ResolveUnit.ImaginaryPart = 3
            Case "美加伦（gal）"
                ResolveUnit.RealPart = 3.785427 : ResolveUnit.ImaginaryPart = 3
            Case "美桶（barrel）"
                ResolveUnit.RealPart = 158.987934 : ResolveUnit.ImaginaryPart = 3
            Case "美液量蒲式耳（bu）"
                ResolveUnit.RealPart = 30.283416 : ResolveUnit.ImaginaryPart = 3
            ' The US liquid chain starts from the 3.785427 L gallon: / 4 = 0.94635675 (quart), / 2
            ' = 0.473178375 (pint), / 4 = 0.11829459375 (gill), and the pint / 16 =
            ' 0.0295736484375 (fluid ounce), whose / 8 is the dram.
            Case "美液量夸脱（qt）"
                ResolveUnit.RealPart = 0.94635675 : ResolveUnit.ImaginaryPart = 3
            Case "美液量品脱（pt）"
                ResolveUnit.RealPart = 0.473178375 : ResolveUnit.ImaginaryPart = 3
            Case "美及耳（gi）"
                ResolveUnit.RealPart = 0.11829459375 : ResolveUnit.ImaginaryPart = 3
            Case "美液量盎司（fl oz）"
                ResolveUnit.RealPart = 0.0295736484375 : ResolveUnit.ImaginaryPart = 3
            Case "美液量打兰（fl dr）"
                ResolveUnit.RealPart = 0.0036967060546875 : ResolveUnit.ImaginaryPart = 3
            ' The US dry units build upward from the pint: a quart is 2 pints (1.101220942715), a
            ' peck is 8 quarts (8.80976754172) and a bushel is 4 pecks (35.23907016688).
            Case "美干量品脱（pt）"
                ResolveUnit.RealPart = 0.5506104713575 : ResolveUnit.ImaginaryPart = 3
            Case "美干量夸脱（qt）"
                ResolveUnit.RealPart = 1.101220942715 : ResolveUnit.ImaginaryPart = 3
            Case "美干量配克（pk）"
                ResolveUnit.RealPart = 8.80976754172 : ResolveUnit.ImaginaryPart = 3
            Case "美干量蒲式耳（bu）"
                ResolveUnit.RealPart = 35.23907016688 : ResolveUnit.ImaginaryPart = 3
            ' Kitchen measures come in two sets. The plain cup, tablespoon and teaspoon are 0.24,
            ' 0.015 and 0.005 L. The 美 set comes from the US fluid ounce: the cup is 8 ×
            ' 0.0295736484375 = 0.2365891875, the tablespoon is half an ounce, and the teaspoon is
            ' a third of the tablespoon.
            Case "杯（cup）"
                ResolveUnit.RealPart = 0.24 : ResolveUnit.ImaginaryPart = 3
            Case "汤勺（tbs）"
                ResolveUnit.RealPart = 0.015 : ResolveUnit.ImaginaryPart = 3
            Case "调羹（tsp）"
                ResolveUnit.RealPart = 0.005 : ResolveUnit.ImaginaryPart = 3
            Case "美调羹（tsp）"
                ResolveUnit.RealPart = 0.00492894140625 : ResolveUnit.ImaginaryPart = 3
            Case "美汤勺（tbs）"
                ResolveUnit.RealPart = 0.01478682421875 : ResolveUnit.ImaginaryPart = 3
            Case "美杯（cup）"
                ResolveUnit.RealPart = 0.2365891875 : ResolveUnit.ImaginaryPart = 3
            ' Mass factors are in grams, with the tonne at 1,000,000 and the kilogram at 1000.
            ' Example: 3 斤 in kilograms is 3 × 500 / 1000 = 1.5.
            Case "砘（t）", "砘", "t"
                ResolveUnit.RealPart = 1000000 : ResolveUnit.ImaginaryPart = 4
            Case "千克（kg）", "千克", "kg"
                ResolveUnit.RealPart = 1000 : ResolveUnit.ImaginaryPart = 4
            Case "克（g）", "克", "g"
                ResolveUnit.RealPart = 1 : ResolveUnit.ImaginaryPart = 4
            Case "毫克（mg）", "毫克", "mg"
                ResolveUnit.RealPart = 0.001 : ResolveUnit.ImaginaryPart = 4
            ' The traditional masses 担, 斤, 两 and 钱 step down by 100, 10 and 10, from 50,000 g to 5
            ' g.
            Case "担"
                ResolveUnit.RealPart = 50000 : ResolveUnit.ImaginaryPart = 4
            Case "斤"
                ResolveUnit.RealPart = 500 : ResolveUnit.ImaginaryPart = 4
            Case "两"
                ResolveUnit.RealPart = 50 : ResolveUnit.ImaginaryPart = 4
            Case "钱"
                ResolveUnit.RealPart = 5 : ResolveUnit.ImaginaryPart = 4
            ' The imperial masses use a pound of 453.6 g. The short ton is 2000 × 453.6 = 907,200,
            ' and the dram is an ounce / 16, so 28.35 / 16 = 1.771875.
            Case "磅（lb）", "磅", "lb"
                ResolveUnit.RealPart = 453.6 : ResolveUnit.ImaginaryPart = 4
            Case "长吨（lt）", "长吨", "lt"
                ResolveUnit.RealPart = 1016000 : ResolveUnit.ImaginaryPart = 4
            Case "短吨（sht）", "短吨", "sht"
                ResolveUnit.RealPart = 907200 : ResolveUnit.ImaginaryPart = 4
            Case "英担（cwt）", "英担", "cwt"
                ResolveUnit.RealPart = 50800 : ResolveUnit.ImaginaryPart = 4
            Case "盎司（oz）", "盎司", "oz"
                ResolveUnit.RealPart = 28.35 : ResolveUnit.ImaginaryPart = 4
            Case "打兰（dr）", "打兰", "dr"
                ResolveUnit.RealPart = 1.771875 : ResolveUnit.ImaginaryPart = 4
            Case "格令（gr）", "格令", "gr"
                ResolveUnit.RealPart = 0.0648 : ResolveUnit.ImaginaryPart = 4
            ' Pressure factors are in pascals: kPa is 1000, the standard atmosphere 101,325 and
            ' the bar 100,000.
            Case "千帕（kPa）", "千帕", "kPa"
                ResolveUnit.RealPart = 1000 : ResolveUnit.ImaginaryPart = 5
            Case "帕（Pa）", "帕", "Pa"
                ResolveUnit.RealPart = 1 : ResolveUnit.ImaginaryPart = 5
            Case "标准大气压（atm）", "标准大气压", "atm"
                ResolveUnit.RealPart = 101325 : ResolveUnit.ImaginaryPart = 5
            Case "工程大气压（at）", "工程大气压", "at"
                ResolveUnit.RealPart = 98066.5 : ResolveUnit.ImaginaryPart = 5
            ' mmHg and Torr share 133.322 Pa, so converting between them gives exactly 1.
            Case "毫米汞柱（mmHg）", "毫米汞柱", "mmHg"
                ResolveUnit.RealPart = 133.322 : ResolveUnit.ImaginaryPart = 5
            ' This arm accepts four names, and the kgf per square metre label has only this full
            ' form.
            Case "毫米水柱（mmH2O）", "毫米水柱", "mmH2O", "千克力每平方米（kgf/sq m）"
                ResolveUnit.RealPart = 9.80665 : ResolveUnit.ImaginaryPart = 5
            Case "巴（bar）", "巴", "bar"
                ResolveUnit.RealPart = 100000 : ResolveUnit.ImaginaryPart = 5
            Case "托（Torr）", "托", "Torr"
                ResolveUnit.RealPart = 133.322 : ResolveUnit.ImaginaryPart = 5
            Case "达因每平方厘米（dyn/sq cm）"
                ResolveUnit.RealPart = 0.1 : ResolveUnit.ImaginaryPart = 5
            ' Energy factors are in joules. The kilowatt-hour is 1000 W × 3600 s = 3,600,000, and
            ' 大卡 is 1000 卡 (4186.75 against 4.18675).
            Case "焦耳（J）", "焦耳", "J"
                ResolveUnit.RealPart = 1 : ResolveUnit.ImaginaryPart = 6
            Case "千焦（kJ）", "千焦", "kJ"
                ResolveUnit.RealPart = 1000 : ResolveUnit.ImaginaryPart = 6
            Case "尔格（erg）", "尔格", "erg"
                ResolveUnit.RealPart = 0.0000001 : ResolveUnit.ImaginaryPart = 6
            Case "大卡"
                ResolveUnit.RealPart = 4186.75 : ResolveUnit.ImaginaryPart = 6
            Case "卡（cal）", "卡", "cal"
                ResolveUnit.RealPart = 4.18675 : ResolveUnit.ImaginaryPart = 6
            Case "千瓦时（kW·h）", "千瓦时", "kW·h"
                ResolveUnit.RealPart = 3600000 : ResolveUnit.ImaginaryPart = 6
            Case "千克力米（kgf·m）", "千克力米", "kgf·m"
                ResolveUnit.RealPart = 9.80665 : ResolveUnit.ImaginaryPart = 6
            ' Force factors are in newtons. Kilogram-force and gram-force use the 9.80665
            ' multiplier at scales of 1 and 0.001.
            Case "牛顿（N）", "牛顿", "N"
                ResolveUnit.RealPart = 1 : ResolveUnit.ImaginaryPart = 7
            Case "千克力（kgf）", "千克力", "kgf"
                ResolveUnit.RealPart = 9.80665 : ResolveUnit.ImaginaryPart = 7
            Case "克力（gf）", "克力", "gf"
                ResolveUnit.RealPart = 0.00980665 : ResolveUnit.ImaginaryPart = 7
            Case "磅力（lbf）", "磅力", "lbf"
                ResolveUnit.RealPart = 4.45 : ResolveUnit.ImaginaryPart = 7
            Case "达因（dyn）", "达因", "dyn"
                ResolveUnit.RealPart = 0.00001 : ResolveUnit.ImaginaryPart = 7
            Case "磅达（pdl）", "磅达", "pdl"
                ResolveUnit.RealPart = 0.138255 : ResolveUnit.ImaginaryPart = 7
            Case "斯钦（sn）", "斯钦", "sn"
                ResolveUnit.RealPart = 1000 : ResolveUnit.ImaginaryPart = 7
            Case "盎司力（ozf）", "盎司力", "ozf"
                ResolveUnit.RealPart = 0.278014 : ResolveUnit.ImaginaryPart = 7
            ' Speed factors are in kilometres per hour, so a metre per second is 3.6 and a knot is
            ' 1.852. Example: 10 m/s is 10 × 3.6 / 1 = 36 km/h.
            Case "千米每小时（km/h）", "千米每小时", "km/h"
                ResolveUnit.RealPart = 1 : ResolveUnit.ImaginaryPart = 9
            Case "米每秒（m/s）", "米每秒", "m/s"
                ResolveUnit.RealPart = 3.6 : ResolveUnit.ImaginaryPart = 9
            Case "节（kn）", "节", "kn"
                ResolveUnit.RealPart = 1.852 : ResolveUnit.ImaginaryPart = 9
            ' Power factors are in watts. kgf·m/s reuses the 9.80665 multiplier from kgf·m in the
            ' energy group.
            Case "瓦特（W）", "瓦特", "W"
                ResolveUnit.RealPart = 1 : ResolveUnit.ImaginaryPart = 10
            Case "千瓦（kW）", "千瓦", "kW"
                ResolveUnit.RealPart = 1000 : ResolveUnit.ImaginaryPart = 10
            Case "马力（ps）", "马力", "ps"
                ResolveUnit.RealPart = 735.499 : ResolveUnit.ImaginaryPart = 10
            Case "英马力（hp）", "英马力", "hp"
                ResolveUnit.RealPart = 745.7 : ResolveUnit.ImaginaryPart = 10
            Case "卡每秒（cal/s）", "卡每秒", "cal/s"
                ResolveUnit.RealPart = 4.1868 : ResolveUnit.ImaginaryPart = 10
            Case "千克力米/秒（kgf·m/s）", "千克力米/秒", "kgf·m/s"
                ResolveUnit.RealPart = 9.80665 : ResolveUnit.ImaginaryPart = 10
            ' Temperature entries carry no scale factor. RealPart is the reading of 0 ℃ on each
            ' scale: 0, 32 and 273.15. Celsius therefore returns RealPart 0 with a valid code of
            ' 8.
            Case "摄氏度（℃）", "摄氏度", "℃"
                ResolveUnit.RealPart = 0 : ResolveUnit.ImaginaryPart = 8
            Case "华氏度（°F）", "华氏度", "°F"
                ResolveUnit.RealPart = 32 : ResolveUnit.ImaginaryPart = 8
            Case "开尔文（K）", "开尔文", "K"
                ResolveUnit.RealPart = 273.15 : ResolveUnit.ImaginaryPart = 8
            ' An unknown name yields RealPart 0 with code 100. Celsius also has RealPart 0, so
            ' only ImaginaryPart tells a valid unit from an unrecognised one.
            Case Else
                ResolveUnit.RealPart = 0 : ResolveUnit.ImaginaryPart = 100
        End Select
    End Function

End Class
