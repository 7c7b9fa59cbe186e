''' <summary>
''' Plain data holder for one student's progress report: five header strings, a photo as bytes, and
''' five groups of 101 numbered text slots. Each public property reads and writes exactly one
''' private field and does nothing else. No value is checked, trimmed, defaulted or converted
''' anywhere in the class. No constructor is declared, so VB supplies a public parameterless one,
''' and every field starts as Nothing. Property count: 5 header strings + 1 photo + 5 groups × 101
''' slots = 511 public properties.
''' </summary>
Public Class ReportSchemaProgressReport
    ''' <summary>
    ''' At class level, Dim declares Private fields. Code outside the class, including anything that
    ''' binds by property name, sees only the property names further down, never these field names.
    ''' Renaming a field here is therefore invisible outside, but renaming a property changes the
    ''' name callers and bound reports must use.
    ''' </summary>
    Dim StoredStudentName As String
    ''' <summary>
    ''' Term and academic year are free text. No format or range is enforced, so whatever string the
    ''' caller sets is returned unchanged.
    ''' </summary>
    Dim StoredTerm As String
    ''' <summary>
    ''' StoredAcademicYear is read and written only by the AcademicYear property. No other member
    ''' touches it, so its value changes only when that setter runs.
    ''' </summary>
    Dim StoredAcademicYear As String
    ''' <summary>
    ''' StoredClassName backs ClassName. Of the five header fields, StoredStudentName is the only
    ''' one whose stem differs from its property's name (FullName). StoredClassName,
    ''' StoredStudentID, StoredTerm and StoredAcademicYear each match their property.
    ''' </summary>
    Dim StoredClassName As String
    ''' <summary>
    ''' The ID is held as a String, so a value such as 007 keeps its leading zeros, which a numeric
    ''' type would drop. Comparisons on it are text comparisons, so 10 sorts before 9.
    ''' </summary>
    Dim StoredStudentID As String

    ''' <summary>
    ''' Outstanding slots are numbered from 0 to 100. Slot 0 has no suffix (Storedoutstanding), and
    ''' slots 1 to 100 carry their number, giving 101 slots. There is no array behind them, so
    ''' adding slot 101 takes a new field here plus a new property below, in every group that should
    ''' grow with it.
    ''' </summary>
    Dim Storedoutstanding As String
    ''' <summary>
    ''' Storedoutstanding1 is the first suffixed field. A field's suffix equals its slot number, so
    ''' its position in the group is one higher: Storedoutstanding1 is the second of the 101 slots,
    ''' after the unsuffixed slot 0.
    ''' </summary>
    Dim Storedoutstanding1 As String
    ''' <summary>
    ''' Suffixes run without gaps from 1 to 100. A field's suffix always matches the suffix of the
    ''' one property that reads it, so Storedoutstanding2 is reached only through Outstanding2.
    ''' </summary>
    Dim Storedoutstanding2 As String
    Dim Storedoutstanding3 As String
    Dim Storedoutstanding4 As String
    Dim Storedoutstanding5 As String
    Dim Storedoutstanding6 As String
    Dim Storedoutstanding7 As String
    Dim Storedoutstanding8 As String
    Dim Storedoutstanding9 As String
    ''' <summary>
    ''' A text search for Storedoutstanding1 also matches Storedoutstanding10 to Storedoutstanding19
    ''' and Storedoutstanding100, which is 12 names in all. Searching for one slot's field needs a
    ''' whole-word match.
    ''' </summary>
    Dim Storedoutstanding10 As String
    Dim Storedoutstanding11 As String
    Dim Storedoutstanding12 As String
    Dim Storedoutstanding13 As String
    Dim Storedoutstanding14 As String
    Dim Storedoutstanding15 As String
    Dim Storedoutstanding16 As String
    Dim Storedoutstanding17 As String
    Dim Storedoutstanding18 As String
    Dim Storedoutstanding19 As String
    Dim Storedoutstanding20 As String
    Dim Storedoutstanding21 As String
    Dim Storedoutstanding22 As String
    Dim Storedoutstanding23 As String
    Dim Storedoutstanding24 As String
    Dim Storedoutstanding25 As String
    Dim Storedoutstanding26 As String
    Dim Storedoutstanding27 As String
    Dim Storedoutstanding28 As String
    Dim Storedoutstanding29 As String
    Dim Storedoutstanding30 As String
    Dim Storedoutstanding31 As String
    Dim Storedoutstanding32 As String
    Dim Storedoutstanding33 As String
    Dim Storedoutstanding34 As String
    Dim Storedoutstanding35 As String
    Dim Storedoutstanding36 As String
    Dim Storedoutstanding37 As String
    Dim Storedoutstanding38 As String
    Dim Storedoutstanding39 As String
    Dim Storedoutstanding40 As String
    Dim Storedoutstanding41 As String
    Dim Storedoutstanding42 As String
    Dim Storedoutstanding43 As String
    Dim Storedoutstanding44 As String
    Dim Storedoutstanding45 As String
    Dim Storedoutstanding46 As String
    Dim Storedoutstanding47 As String
    Dim Storedoutstanding48 As String
    Dim Storedoutstanding49 As String
    ''' <summary>
    ''' Storedoutstanding50 is the middle of the 0 to 100 range. It has 50 slots below it (0 to 49)
    ''' and 50 above it (51 to 100), and it is the 51st field in the group.
    ''' </summary>
    Dim Storedoutstanding50 As String
    Dim Storedoutstanding51 As String
    Dim Storedoutstanding52 As String
    Dim Storedoutstanding53 As String
    Dim Storedoutstanding54 As String
    Dim Storedoutstanding55 As String
    Dim Storedoutstanding56 As String
    Dim Storedoutstanding57 As String
    Dim Storedoutstanding58 As String
    Dim Storedoutstanding59 As String
    Dim Storedoutstanding60 As String
    Dim Storedoutstanding61 As String
    Dim Storedoutstanding62 As String
    Dim Storedoutstanding63 As String
    Dim Storedoutstanding64 As String
    Dim Storedoutstanding65 As String
    Dim Storedoutstanding66 As String
    Dim Storedoutstanding67 As String
    Dim Storedoutstanding68 As String
    Dim Storedoutstanding69 As String
    Dim Storedoutstanding70 As String
    Dim Storedoutstanding71 As String
    Dim Storedoutstanding72 As String
    Dim Storedoutstanding73 As String
    Dim Storedoutstanding74 As String
    Dim Storedoutstanding75 As String
    Dim Storedoutstanding76 As String
    Dim Storedoutstanding77 As String
    Dim Storedoutstanding78 As String
    Dim Storedoutstanding79 As String
    Dim Storedoutstanding80 As String
    Dim Storedoutstanding81 As String
    Dim Storedoutstanding82 As String
    Dim Storedoutstanding83 As String
    Dim Storedoutstanding84 As String
    Dim Storedoutstanding85 As String
    Dim Storedoutstanding86 As String
    Dim Storedoutstanding87 As String
    Dim Storedoutstanding88 As String
    Dim Storedoutstanding89 As String
    Dim Storedoutstanding90 As String
    Dim Storedoutstanding91 As String
    Dim Storedoutstanding92 As String
    Dim Storedoutstanding93 As String
    Dim Storedoutstanding94 As String
    Dim Storedoutstanding95 As String
    Dim Storedoutstanding96 As String
    Dim Storedoutstanding97 As String
    Dim Storedoutstanding98 As String
    ''' <summary>
    ''' Storedoutstanding99 is the hundredth outstanding slot, because counting starts at the
    ''' unsuffixed slot 0. Only Storedoutstanding100 follows it in this group.
    ''' </summary>
    Dim Storedoutstanding99 As String
    ''' <summary>
    ''' Highest outstanding slot. Outstanding100 is the only way to reach it from outside the class.
    ''' </summary>
    Dim Storedoutstanding100 As String

    ''' <summary>
    ''' The lowercase a in Storedachieved does not matter, because VB identifiers ignore case.
    ''' Storedachieved and StoredAchieved are the same name, so a new field that differs only by
    ''' case would be rejected as a duplicate declaration.
    ''' </summary>
    Dim Storedachieved As String
    ''' <summary>
    ''' The outstanding and achieved stems begin in lowercase after Stored, while the Need, Type and
    ''' RemarkData stems begin in uppercase. Storedachieved1 pairs with Achieved1 and is the second
    ''' achieved slot.
    ''' </summary>
    Dim Storedachieved1 As String
    Dim Storedachieved2 As String
    Dim Storedachieved3 As String
    Dim Storedachieved4 As String
    Dim Storedachieved5 As String
    Dim Storedachieved6 As String
    Dim Storedachieved7 As String
    Dim Storedachieved8 As String
    Dim Storedachieved9 As String
    ''' <summary>
    ''' As in the outstanding group, a plain search for Storedachieved1 also finds the ten fields
    ''' Storedachieved10 to Storedachieved19 plus Storedachieved100.
    ''' </summary>
    Dim Storedachieved10 As String
    Dim Storedachieved11 As String
    Dim Storedachieved12 As String
    Dim Storedachieved13 As String
    Dim Storedachieved14 As String
    Dim Storedachieved15 As String
    Dim Storedachieved16 As String
    Dim Storedachieved17 As String
    Dim Storedachieved18 As String
    Dim Storedachieved19 As String
    Dim Storedachieved20 As String
    Dim Storedachieved21 As String
    Dim Storedachieved22 As String
    Dim Storedachieved23 As String
    Dim Storedachieved24 As String
    Dim Storedachieved25 As String
    Dim Storedachieved26 As String
    Dim Storedachieved27 As String
    Dim Storedachieved28 As String
    Dim Storedachieved29 As String
    Dim Storedachieved30 As String
    Dim Storedachieved31 As String
    Dim Storedachieved32 As String
    Dim Storedachieved33 As String
    Dim Storedachieved34 As String
    Dim Storedachieved35 As String
    Dim Storedachieved36 As String
    Dim Storedachieved37 As String
    Dim Storedachieved38 As String
    Dim Storedachieved39 As String
    Dim Storedachieved40 As String
    Dim Storedachieved41 As String
    Dim Storedachieved42 As String
    Dim Storedachieved43 As String
    Dim Storedachieved44 As String
    Dim Storedachieved45 As String
    Dim Storedachieved46 As String
    Dim Storedachieved47 As String
    Dim Storedachieved48 As String
    Dim Storedachieved49 As String
    ''' <summary>
    ''' Storedachieved50 is slot 50 and the 51st achieved field, with 50 slots on each side of it.
    ''' </summary>
    Dim Storedachieved50 As String
    Dim Storedachieved51 As String
    Dim Storedachieved52 As String
    Dim Storedachieved53 As String
    Dim Storedachieved54 As String
    Dim Storedachieved55 As String
    Dim Storedachieved56 As String
    Dim Storedachieved57 As String
    Dim Storedachieved58 As String
    Dim Storedachieved59 As String
    Dim Storedachieved60 As String
    Dim Storedachieved61 As String
    Dim Storedachieved62 As String
    Dim Storedachieved63 As String
    Dim Storedachieved64 As String
    Dim Storedachieved65 As String
    Dim Storedachieved66 As String
    Dim Storedachieved67 As String
    Dim Storedachieved68 As String
    Dim Storedachieved69 As String
    Dim Storedachieved70 As String
    Dim Storedachieved71 As String
    Dim Storedachieved72 As String
    Dim Storedachieved73 As String
    Dim Storedachieved74 As String
    Dim Storedachieved75 As String
    Dim Storedachieved76 As String
    Dim Storedachieved77 As String
    Dim Storedachieved78 As String
    Dim Storedachieved79 As String
    Dim Storedachieved80 As String
    Dim Storedachieved81 As String
    Dim Storedachieved82 As String
    Dim Storedachieved83 As String
    Dim Storedachieved84 As String
    Dim Storedachieved85 As String
    Dim Storedachieved86 As String
    Dim Storedachieved87 As String
    Dim Storedachieved88 As String
    Dim Storedachieved89 As String
    Dim Storedachieved90 As String
    Dim Storedachieved91 As String
    Dim Storedachieved92 As String
    Dim Storedachieved93 As String
    Dim Storedachieved94 As String
    Dim Storedachieved95 As String
    Dim Storedachieved96 As String
    Dim Storedachieved97 As String
    Dim Storedachieved98 As String
    ''' <summary>
    ''' Storedachieved99 is the hundredth achieved field. Achieved99 is the only member that reads
    ''' or writes it.
    ''' </summary>
    Dim Storedachieved99 As String
    ''' <summary>
    ''' Highest achieved slot. With slot 0 unsuffixed, this is the 101st field in the group.
    ''' </summary>
    Dim Storedachieved100 As String


    ''' <summary>
    ''' Need slots use the same numbering as the other groups: StoredNeed is slot 0, then
    ''' StoredNeed1 to StoredNeed100, for 101 slots.
    ''' </summary>
    Dim StoredNeed As String
    ''' <summary>
    ''' StoredNeed1 is the second need slot and backs Need1. Need fields are declared after the
    ''' achieved fields, but their properties come before the achieved properties.
    ''' </summary>
    Dim StoredNeed1 As String
    Dim StoredNeed2 As String
    Dim StoredNeed3 As String
    Dim StoredNeed4 As String
    Dim StoredNeed5 As String
    Dim StoredNeed6 As String
    Dim StoredNeed7 As String
    Dim StoredNeed8 As String
    Dim StoredNeed9 As String
    ''' <summary>
    ''' StoredNeed10 is the eleventh need slot: slot 0 is unsuffixed, then suffixes 1 through 10
    ''' follow, giving 11 fields up to this one.
    ''' </summary>
    Dim StoredNeed10 As String
    Dim StoredNeed11 As String
    Dim StoredNeed12 As String
    Dim StoredNeed13 As String
    Dim StoredNeed14 As String
    Dim StoredNeed15 As String
    Dim StoredNeed16 As String
    Dim StoredNeed17 As String
    Dim StoredNeed18 As String
    Dim StoredNeed19 As String
    Dim StoredNeed20 As String
    Dim StoredNeed21 As String
    Dim StoredNeed22 As String
    Dim StoredNeed23 As String
    Dim StoredNeed24 As String
    Dim StoredNeed25 As String
    Dim StoredNeed26 As String
    Dim StoredNeed27 As String
    Dim StoredNeed28 As String
    Dim StoredNeed29 As String
    Dim StoredNeed30 As String
    Dim StoredNeed31 As String
    Dim StoredNeed32 As String
    Dim StoredNeed33 As String
    Dim StoredNeed34 As String
    Dim StoredNeed35 As String
    Dim StoredNeed36 As String
    Dim StoredNeed37 As String
    Dim StoredNeed38 As String
    Dim StoredNeed39 As String
    Dim StoredNeed40 As String
    Dim StoredNeed41 As String
    Dim StoredNeed42 As String
    Dim StoredNeed43 As String
    Dim StoredNeed44 As String
    Dim StoredNeed45 As String
    Dim StoredNeed46 As String
    Dim StoredNeed47 As String
    Dim StoredNeed48 As String
    Dim StoredNeed49 As String
    ''' <summary>
    ''' StoredNeed50 sits in the middle of the need range and is reached only through Need50.
    ''' </summary>
    Dim StoredNeed50 As String
    Dim StoredNeed51 As String
    Dim StoredNeed52 As String
    Dim StoredNeed53 As String
    Dim StoredNeed54 As String
    Dim StoredNeed55 As String
    Dim StoredNeed56 As String
    Dim StoredNeed57 As String
    Dim StoredNeed58 As String
    Dim StoredNeed59 As String
    Dim StoredNeed60 As String
    Dim StoredNeed61 As String
    Dim StoredNeed62 As String
    Dim StoredNeed63 As String
    Dim StoredNeed64 As String
    Dim StoredNeed65 As String
    Dim StoredNeed66 As String
    Dim StoredNeed67 As String
    Dim StoredNeed68 As String
    Dim StoredNeed69 As String
    Dim StoredNeed70 As String
    Dim StoredNeed71 As String
    Dim StoredNeed72 As String
    Dim StoredNeed73 As String
    Dim StoredNeed74 As String
    Dim StoredNeed75 As String
    Dim StoredNeed76 As String
    Dim StoredNeed77 As String
    Dim StoredNeed78 As String
    Dim StoredNeed79 As String
    Dim StoredNeed80 As String
    Dim StoredNeed81 As String
    Dim StoredNeed82 As String
    Dim StoredNeed83 As String
    Dim StoredNeed84 As String
    Dim StoredNeed85 As String
    Dim StoredNeed86 As String
    Dim StoredNeed87 As String
    Dim StoredNeed88 As String
    Dim StoredNeed89 As String
    Dim StoredNeed90 As String
    Dim StoredNeed91 As String
    Dim StoredNeed92 As String
    Dim StoredNeed93 As String
    Dim StoredNeed94 As String
    Dim StoredNeed95 As String
    Dim StoredNeed96 As String
    Dim StoredNeed97 As String
    Dim StoredNeed98 As String
    ''' <summary>
    ''' StoredNeed99 is the hundredth need field. StoredNeed100, declared next, closes the group at
    ''' 101.
    ''' </summary>
    Dim StoredNeed99 As String
    ''' <summary>
    ''' Highest need slot, reached only through Need100.
    ''' </summary>
    Dim StoredNeed100 As String

    ''' <summary>
    ''' The field stem is StoredType, singular, but the properties are named Types, Types1 to
    ''' Types100. A search for one spelling will not find the other.
    ''' </summary>
    Dim StoredType As String
    ''' <summary>
    ''' StoredType1 backs Types1. A search for StoredType1 also matches StoredType10 to StoredType19
    ''' and StoredType100, which is 12 names. A search for Types1 matches the same spread of
    ''' property names.
    ''' </summary>
    Dim StoredType1 As String
    Dim StoredType2 As String
    Dim StoredType3 As String
    Dim StoredType4 As String
    Dim StoredType5 As String
    Dim StoredType6 As String
    Dim StoredType7 As String
    Dim StoredType8 As String
    Dim StoredType9 As String
    Dim StoredType10 As String
    Dim StoredType11 As String
    Dim StoredType12 As String
    Dim StoredType13 As String
    Dim StoredType14 As String
    Dim StoredType15 As String
    Dim StoredType16 As String
    Dim StoredType17 As String
    Dim StoredType18 As String
    Dim StoredType19 As String
    Dim StoredType20 As String
    Dim StoredType21 As String
    Dim StoredType22 As String
    Dim StoredType23 As String
    Dim StoredType24 As String
    Dim StoredType25 As String
    Dim StoredType26 As String
    Dim StoredType27 As String
    Dim StoredType28 As String
    Dim StoredType29 As String
    Dim StoredType30 As String
    Dim StoredType31 As String
    Dim StoredType32 As String
    Dim StoredType33 As String
    Dim StoredType34 As String
    Dim StoredType35 As String
    Dim StoredType36 As String
    Dim StoredType37 As String
    Dim StoredType38 As String
    Dim StoredType39 As String
    Dim StoredType40 As String
    Dim StoredType41 As String
    Dim StoredType42 As String
    Dim StoredType43 As String
    Dim StoredType44 As String
    Dim StoredType45 As String
    Dim StoredType46 As String
    Dim StoredType47 As String
    Dim StoredType48 As String
    Dim StoredType49 As String
    ''' <summary>
    ''' StoredType50 is slot 50 of the type group and the 51st type field, reached only through
    ''' Types50.
    ''' </summary>
    Dim StoredType50 As String
    Dim StoredType51 As String
    Dim StoredType52 As String
    Dim StoredType53 As String
    Dim StoredType54 As String
    Dim StoredType55 As String
    Dim StoredType56 As String
    Dim StoredType57 As String
    Dim StoredType58 As String
    Dim StoredType59 As String
    Dim StoredType60 As String
    Dim StoredType61 As String
    Dim StoredType62 As String
    Dim StoredType63 As String
    Dim StoredType64 As String
    Dim StoredType65 As String
    Dim StoredType66 As String
    Dim StoredType67 As String
    Dim StoredType68 As String
    Dim StoredType69 As String
    Dim StoredType70 As String
    Dim StoredType71 As String
    Dim StoredType72 As String
    Dim StoredType73 As String
    Dim StoredType74 As String
    Dim StoredType75 As String
    Dim StoredType76 As String
    Dim StoredType77 As String
    Dim StoredType78 As String
    Dim StoredType79 As String
    Dim StoredType80 As String
    Dim StoredType81 As String
    Dim StoredType82 As String
    Dim StoredType83 As String
    Dim StoredType84 As String
    Dim StoredType85 As String
    Dim StoredType86 As String
    Dim StoredType87 As String
    Dim StoredType88 As String
    Dim StoredType89 As String
    Dim StoredType90 As String
    Dim StoredType91 As String
    Dim StoredType92 As String
    Dim StoredType93 As String
    Dim StoredType94 As String
    Dim StoredType95 As String
    Dim StoredType96 As String
    Dim StoredType97 As String
    Dim StoredType98 As String
    ''' <summary>
    ''' StoredType99 is the hundredth type field. Only Types99 reads or writes it.
    ''' </summary>
    Dim StoredType99 As String
    ''' <summary>
    ''' Highest type slot, reached only through Types100.
    ''' </summary>
    Dim StoredType100 As String


    ''' <summary>
    ''' Remark slots follow the same 0 to 100 numbering, so there are 101 remark fields,
    ''' StoredRemarkData through StoredRemarkData100.
    ''' </summary>
    Dim StoredRemarkData As String
    ''' <summary>
    ''' StoredRemarkData1 is the second remark slot and backs RemarkData1. Its stem keeps the Data
    ''' ending that the property names also carry.
    ''' </summary>
    Dim StoredRemarkData1 As String
    Dim StoredRemarkData2 As String
    Dim StoredRemarkData3 As String
    Dim StoredRemarkData4 As String
    Dim StoredRemarkData5 As String
    Dim StoredRemarkData6 As String
    Dim StoredRemarkData7 As String
    Dim StoredRemarkData8 As String
    Dim StoredRemarkData9 As String
    Dim StoredRemarkData10 As String
    Dim StoredRemarkData11 As String
    Dim StoredRemarkData12 As String
    Dim StoredRemarkData13 As String
    Dim StoredRemarkData14 As String
    Dim StoredRemarkData15 As String
    Dim StoredRemarkData16 As String
    Dim StoredRemarkData17 As String
    Dim StoredRemarkData18 As String
    Dim StoredRemarkData19 As String
    Dim StoredRemarkData20 As String
    Dim StoredRemarkData21 As String
    Dim StoredRemarkData22 As String
    Dim StoredRemarkData23 As String
    Dim StoredRemarkData24 As String
    Dim StoredRemarkData25 As String
    Dim StoredRemarkData26 As String
    Dim StoredRemarkData27 As String
    Dim StoredRemarkData28 As String
    Dim StoredRemarkData29 As String
    Dim StoredRemarkData30 As String
    Dim StoredRemarkData31 As String
    Dim StoredRemarkData32 As String
    Dim StoredRemarkData33 As String
    Dim StoredRemarkData34 As String
    Dim StoredRemarkData35 As String
    Dim StoredRemarkData36 As String
    Dim StoredRemarkData37 As String
    Dim StoredRemarkData38 As String
    Dim StoredRemarkData39 As String
    Dim StoredRemarkData40 As String
    Dim StoredRemarkData41 As String
    Dim StoredRemarkData42 As String
    Dim StoredRemarkData43 As String
    Dim StoredRemarkData44 As String
    Dim StoredRemarkData45 As String
    Dim StoredRemarkData46 As String
    Dim StoredRemarkData47 As String
    Dim StoredRemarkData48 As String
    Dim StoredRemarkData49 As String
    ''' <summary>
    ''' StoredRemarkData50 is the 51st remark field, with 50 slots below it and 50 above it.
    ''' </summary>
    Dim StoredRemarkData50 As String
    Dim StoredRemarkData51 As String
    Dim StoredRemarkData52 As String
    Dim StoredRemarkData53 As String
    Dim StoredRemarkData54 As String
    Dim StoredRemarkData55 As String
    Dim StoredRemarkData56 As String
    Dim StoredRemarkData57 As String
    Dim StoredRemarkData58 As String
    Dim StoredRemarkData59 As String
    Dim StoredRemarkData60 As String
    Dim StoredRemarkData61 As String
    Dim StoredRemarkData62 As String
    Dim StoredRemarkData63 As String
    Dim StoredRemarkData64 As String
    Dim StoredRemarkData65 As String
    Dim StoredRemarkData66 As String
    Dim StoredRemarkData67 As String
    Dim StoredRemarkData68 As String
    Dim StoredRemarkData69 As String
    Dim StoredRemarkData70 As String
    Dim StoredRemarkData71 As String
    Dim StoredRemarkData72 As String
    Dim StoredRemarkData73 As String
    Dim StoredRemarkData74 As String
    Dim StoredRemarkData75 As String
    Dim StoredRemarkData76 As String
    Dim StoredRemarkData77 As String
    Dim StoredRemarkData78 As String
    Dim StoredRemarkData79 As String
    Dim StoredRemarkData80 As String
    Dim StoredRemarkData81 As String
    Dim StoredRemarkData82 As String
    Dim StoredRemarkData83 As String
    Dim StoredRemarkData84 As String
    Dim StoredRemarkData85 As String
    Dim StoredRemarkData86 As String
    Dim StoredRemarkData87 As String
    Dim StoredRemarkData88 As String
    Dim StoredRemarkData89 As String
    Dim StoredRemarkData90 As String
    Dim StoredRemarkData91 As String
    Dim StoredRemarkData92 As String
    Dim StoredRemarkData93 As String
    Dim StoredRemarkData94 As String
    Dim StoredRemarkData95 As String
    Dim StoredRemarkData96 As String
    Dim StoredRemarkData97 As String
    Dim StoredRemarkData98 As String
    ''' <summary>
    ''' StoredRemarkData99 is the hundredth remark field. StoredRemarkData100, declared next, is the
    ''' last of the 101.
    ''' </summary>
    Dim StoredRemarkData99 As String
    ''' <summary>
    ''' Highest remark slot, reached only through RemarkData100.
    ''' </summary>
    Dim StoredRemarkData100 As String

    ''' <summary>
    ''' Stays Nothing until Pix is set. A reader must allow for Nothing as well as for a zero-length
    ''' array, since the setter accepts either.
    ''' </summary>
    Dim StoredPix As Byte()

    ''' <summary>
    ''' The brackets only escape the identifier, so the property is still named Pix. Both Get and
    ''' Set pass the array reference through without copying it.
    ''' </summary>
    Public Property [Pix]() As Byte()
        Get
            ' Returns the same array object that was stored. A caller that changes elements of the
            ' returned array also changes the photo this object holds.
            Return StoredPix
        End Get
        Set(ByVal value As Byte())
            ' Stores the caller's array reference as given. Later edits the caller makes to that
            ' array show up here too, and assigning Nothing clears the photo.
            StoredPix = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by StoredStudentName, not by a field named after the property. Renaming either one
    ''' leaves the other unchanged.
    ''' </summary>
    Public Property FullName As String
        Get
            ' Returns whatever string was last assigned through FullName, or Nothing if it was
            ' never set. No empty string is substituted, so a caller that formats the name must
            ' allow for Nothing.
            Return Me.StoredStudentName
        End Get
        Set(ByVal value As String)
            ' Because .NET strings are immutable, storing the reference here means the caller
            ' cannot change this text afterwards. Pix is different: its byte array can still be
            ' edited in place through a reference held elsewhere.
            Me.StoredStudentName = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 0 of the outstanding group, backed by the unsuffixed field. Like every slot property,
    ''' it keeps the value exactly as given: Nothing, empty and very long strings all pass through,
    ''' and setting it twice keeps only the last value.
    ''' </summary>
    Public Property Outstanding As String
        Get
            ' Slot 0 has no numeric suffix. A name built as the stem plus a number, such as
            ' "Outstanding" & i, gives Outstanding0 when i is 0, and no member has that name.
            Return Me.Storedoutstanding
        End Get
        Set(ByVal value As String)
            ' Writing slot 0 affects no other slot. In particular, it does not touch Outstanding1
            ' or any same-numbered slot in the other groups.
            Me.Storedoutstanding = value
        End Set
    End Property
    ''' <summary>
    ''' From here on, each OutstandingN reads and writes StoredoutstandingN with the same N, for
    ''' example Outstanding7 uses Storedoutstanding7. A copied property pointing at the wrong N
    ''' would make two properties share one field and leave another unreachable, with no compile
    ''' error.
    ''' </summary>
    Public Property Outstanding1 As String
        Get
            ' The getter has no side effects. Reading Outstanding1 any number of times returns the
            ' same reference until the setter runs again.
            Return Me.Storedoutstanding1
        End Get
        Set(ByVal value As String)
            ' An empty string is stored as an empty string and is kept distinct from Nothing. A
            ' reader that tests with String.IsNullOrEmpty treats both the same, but a test against
            ' Nothing alone does not.
            Me.Storedoutstanding1 = value
        End Set
    End Property
    ''' <summary>
    ''' The slots cannot be reached by index. Code that walks slots 1 to 100 must name each property
    ''' or look it up by a built name. For example, i = 2 builds Outstanding2, which is this
    ''' property.
    ''' </summary>
    Public Property Outstanding2 As String
        Get
            ' Outstanding2 returns Storedoutstanding2. The number in the getter and the number in
            ' the property name must stay equal, as they do in every slot property here.
            Return Me.Storedoutstanding2
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding2 = value
        End Set
    End Property
    Public Property Outstanding3 As String
        Get
            Return Me.Storedoutstanding3
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding3 = value
        End Set
    End Property
    Public Property Outstanding4 As String
        Get
            Return Me.Storedoutstanding4
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding4 = value
        End Set
    End Property
    Public Property Outstanding5 As String
        Get
            Return Me.Storedoutstanding5
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding5 = value
        End Set
    End Property
    Public Property Outstanding6 As String
        Get
            Return Me.Storedoutstanding6
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding6 = value
        End Set
    End Property
    ''' <summary>
    ''' Worked example of the pairing: Outstanding7 reads and writes Storedoutstanding7, which is
    ''' the eighth outstanding slot because slot 0 comes first.
    ''' </summary>
    Public Property Outstanding7 As String
        Get
            Return Me.Storedoutstanding7
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding7 = value
        End Set
    End Property
    Public Property Outstanding8 As String
        Get
            Return Me.Storedoutstanding8
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding8 = value
        End Set
    End Property
    Public Property Outstanding9 As String
        Get
            Return Me.Storedoutstanding9
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding9 = value
        End Set
    End Property
    ''' <summary>
    ''' Outstanding10 is the eleventh outstanding slot: slot 0 plus suffixes 1 through 10.
    ''' </summary>
    Public Property Outstanding10 As String
        Get
            ' Outstanding10 and Outstanding1 are separate members with separate fields. The shared
            ' leading digit only matters for text searches, not for storage.
            Return Me.Storedoutstanding10
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding10 = value
        End Set
    End Property
    Public Property Outstanding11 As String
        Get
            Return Me.Storedoutstanding11
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding11 = value
        End Set
    End Property
    Public Property Outstanding12 As String
        Get
            Return Me.Storedoutstanding12
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding12 = value
        End Set
    End Property
    Public Property Outstanding13 As String
        Get
            Return Me.Storedoutstanding13
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding13 = value
        End Set
    End Property
    Public Property Outstanding14 As String
        Get
            Return Me.Storedoutstanding14
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding14 = value
        End Set
    End Property
    Public Property Outstanding15 As String
        Get
            Return Me.Storedoutstanding15
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding15 = value
        End Set
    End Property
    Public Property Outstanding16 As String
        Get
            Return Me.Storedoutstanding16
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding16 = value
        End Set
    End Property
    Public Property Outstanding17 As String
        Get
            Return Me.Storedoutstanding17
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding17 = value
        End Set
    End Property
    Public Property Outstanding18 As String
        Get
            Return Me.Storedoutstanding18
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding18 = value
        End Set
    End Property
    Public Property Outstanding19 As String
        Get
            Return Me.Storedoutstanding19
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding19 = value
        End Set
    End Property
    Public Property Outstanding20 As String
        Get
            Return Me.Storedoutstanding20
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding20 = value
        End Set
    End Property
    Public Property Outstanding21 As String
        Get
            Return Me.Storedoutstanding21
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding21 = value
        End Set
    End Property
    Public Property Outstanding22 As String
        Get
            Return Me.Storedoutstanding22
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding22 = value
        End Set
    End Property
    Public Property Outstanding23 As String
        Get
            Return Me.Storedoutstanding23
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding23 = value
        End Set
    End Property
    Public Property Outstanding24 As String
        Get
            Return Me.Storedoutstanding24
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding24 = value
        End Set
    End Property
    Public Property Outstanding25 As String
        Get
            Return Me.Storedoutstanding25
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding25 = value
        End Set
    End Property
    Public Property Outstanding26 As String
        Get
            Return Me.Storedoutstanding26
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding26 = value
        End Set
    End Property
    Public Property Outstanding27 As String
        Get
            Return Me.Storedoutstanding27
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding27 = value
        End Set
    End Property
    Public Property Outstanding28 As String
        Get
            Return Me.Storedoutstanding28
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding28 = value
        End Set
    End Property
    Public Property Outstanding29 As String
        Get
            Return Me.Storedoutstanding29
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding29 = value
        End Set
    End Property
    Public Property Outstanding30 As String
        Get
            Return Me.Storedoutstanding30
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding30 = value
        End Set
    End Property
    Public Property Outstanding31 As String
        Get
            Return Me.Storedoutstanding31
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding31 = value
        End Set
    End Property
    Public Property Outstanding32 As String
        Get
            Return Me.Storedoutstanding32
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding32 = value
        End Set
    End Property
    Public Property Outstanding33 As String
        Get
            Return Me.Storedoutstanding33
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding33 = value
        End Set
    End Property
    Public Property Outstanding34 As String
        Get
            Return Me.Storedoutstanding34
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding34 = value
        End Set
    End Property
    Public Property Outstanding35 As String
        Get
            Return Me.Storedoutstanding35
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding35 = value
        End Set
    End Property
    Public Property Outstanding36 As String
        Get
            Return Me.Storedoutstanding36
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding36 = value
        End Set
    End Property
    Public Property Outstanding37 As String
        Get
            Return Me.Storedoutstanding37
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding37 = value
        End Set
    End Property
    Public Property Outstanding38 As String
        Get
            Return Me.Storedoutstanding38
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding38 = value
        End Set
    End Property
    Public Property Outstanding39 As String
        Get
            Return Me.Storedoutstanding39
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding39 = value
        End Set
    End Property
    Public Property Outstanding40 As String
        Get
            Return Me.Storedoutstanding40
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding40 = value
        End Set
    End Property
    Public Property Outstanding41 As String
        Get
            Return Me.Storedoutstanding41
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding41 = value
        End Set
    End Property
    Public Property Outstanding42 As String
        Get
            Return Me.Storedoutstanding42
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding42 = value
        End Set
    End Property
    Public Property Outstanding43 As String
        Get
            Return Me.Storedoutstanding43
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding43 = value
        End Set
    End Property
    Public Property Outstanding44 As String
        Get
            Return Me.Storedoutstanding44
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding44 = value
        End Set
    End Property
    Public Property Outstanding45 As String
        Get
            Return Me.Storedoutstanding45
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding45 = value
        End Set
    End Property
    Public Property Outstanding46 As String
        Get
            Return Me.Storedoutstanding46
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding46 = value
        End Set
    End Property
    Public Property Outstanding47 As String
        Get
            Return Me.Storedoutstanding47
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding47 = value
        End Set
    End Property
    Public Property Outstanding48 As String
        Get
            Return Me.Storedoutstanding48
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding48 = value
        End Set
    End Property
    Public Property Outstanding49 As String
        Get
            Return Me.Storedoutstanding49
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding49 = value
        End Set
    End Property
    ''' <summary>
    ''' Outstanding50 is the 51st outstanding property, halfway through the 0 to 100 range.
    ''' </summary>
    Public Property Outstanding50 As String
        Get
            ' Reads Storedoutstanding50 directly. There is no fallback to a neighbouring slot when
            ' this one is Nothing.
            Return Me.Storedoutstanding50
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding50 = value
        End Set
    End Property
    Public Property Outstanding51 As String
        Get
            Return Me.Storedoutstanding51
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding51 = value
        End Set
    End Property
    Public Property Outstanding52 As String
        Get
            Return Me.Storedoutstanding52
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding52 = value
        End Set
    End Property
    Public Property Outstanding53 As String
        Get
            Return Me.Storedoutstanding53
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding53 = value
        End Set
    End Property
    Public Property Outstanding54 As String
        Get
            Return Me.Storedoutstanding54
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding54 = value
        End Set
    End Property
    Public Property Outstanding55 As String
        Get
            Return Me.Storedoutstanding55
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding55 = value
        End Set
    End Property
    Public Property Outstanding56 As String
        Get
            Return Me.Storedoutstanding56
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding56 = value
        End Set
    End Property
    Public Property Outstanding57 As String
        Get
            Return Me.Storedoutstanding57
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding57 = value
        End Set
    End Property
    Public Property Outstanding58 As String
        Get
            Return Me.Storedoutstanding58
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding58 = value
        End Set
    End Property
    Public Property Outstanding59 As String
        Get
            Return Me.Storedoutstanding59
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding59 = value
        End Set
    End Property
    Public Property Outstanding60 As String
        Get
            Return Me.Storedoutstanding60
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding60 = value
        End Set
    End Property
    Public Property Outstanding61 As String
        Get
            Return Me.Storedoutstanding61
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding61 = value
        End Set
    End Property
    Public Property Outstanding62 As String
        Get
            Return Me.Storedoutstanding62
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding62 = value
        End Set
    End Property
    Public Property Outstanding63 As String
        Get
            Return Me.Storedoutstanding63
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding63 = value
        End Set
    End Property
    Public Property Outstanding64 As String
        Get
            Return Me.Storedoutstanding64
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding64 = value
        End Set
    End Property
    Public Property Outstanding65 As String
        Get
            Return Me.Storedoutstanding65
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding65 = value
        End Set
    End Property
    Public Property Outstanding66 As String
        Get
            Return Me.Storedoutstanding66
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding66 = value
        End Set
    End Property
    Public Property Outstanding67 As String
        Get
            Return Me.Storedoutstanding67
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding67 = value
        End Set
    End Property
    Public Property Outstanding68 As String
        Get
            Return Me.Storedoutstanding68
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding68 = value
        End Set
    End Property
    Public Property Outstanding69 As String
        Get
            Return Me.Storedoutstanding69
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding69 = value
        End Set
    End Property
    Public Property Outstanding70 As String
        Get
            Return Me.Storedoutstanding70
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding70 = value
        End Set
    End Property
    Public Property Outstanding71 As String
        Get
            Return Me.Storedoutstanding71
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding71 = value
        End Set
    End Property
    Public Property Outstanding72 As String
        Get
            Return Me.Storedoutstanding72
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding72 = value
        End Set
    End Property
    Public Property Outstanding73 As String
        Get
            Return Me.Storedoutstanding73
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding73 = value
        End Set
    End Property
    Public Property Outstanding74 As String
        Get
            Return Me.Storedoutstanding74
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding74 = value
        End Set
    End Property
    Public Property Outstanding75 As String
        Get
            Return Me.Storedoutstanding75
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding75 = value
        End Set
    End Property
    Public Property Outstanding76 As String
        Get
            Return Me.Storedoutstanding76
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding76 = value
        End Set
    End Property
    Public Property Outstanding77 As String
        Get
            Return Me.Storedoutstanding77
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding77 = value
        End Set
    End Property
    Public Property Outstanding78 As String
        Get
            Return Me.Storedoutstanding78
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding78 = value
        End Set
    End Property
    Public Property Outstanding79 As String
        Get
            Return Me.Storedoutstanding79
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding79 = value
        End Set
    End Property
    Public Property Outstanding80 As String
        Get
            Return Me.Storedoutstanding80
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding80 = value
        End Set
    End Property
    Public Property Outstanding81 As String
        Get
            Return Me.Storedoutstanding81
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding81 = value
        End Set
    End Property
    Public Property Outstanding82 As String
        Get
            Return Me.Storedoutstanding82
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding82 = value
        End Set
    End Property
    Public Property Outstanding83 As String
        Get
            Return Me.Storedoutstanding83
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding83 = value
        End Set
    End Property
    Public Property Outstanding84 As String
        Get
            Return Me.Storedoutstanding84
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding84 = value
        End Set
    End Property
    Public Property Outstanding85 As String
        Get
            Return Me.Storedoutstanding85
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding85 = value
        End Set
    End Property
    Public Property Outstanding86 As String
        Get
            Return Me.Storedoutstanding86
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding86 = value
        End Set
    End Property
    Public Property Outstanding87 As String
        Get
            Return Me.Storedoutstanding87
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding87 = value
        End Set
    End Property
    Public Property Outstanding88 As String
        Get
            Return Me.Storedoutstanding88
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding88 = value
        End Set
    End Property
    Public Property Outstanding89 As String
        Get
            Return Me.Storedoutstanding89
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding89 = value
        End Set
    End Property
    Public Property Outstanding90 As String
        Get
            Return Me.Storedoutstanding90
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding90 = value
        End Set
    End Property
    Public Property Outstanding91 As String
        Get
            Return Me.Storedoutstanding91
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding91 = value
        End Set
    End Property
    Public Property Outstanding92 As String
        Get
            Return Me.Storedoutstanding92
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding92 = value
        End Set
    End Property
    Public Property Outstanding93 As String
        Get
            Return Me.Storedoutstanding93
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding93 = value
        End Set
    End Property
    Public Property Outstanding94 As String
        Get
            Return Me.Storedoutstanding94
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding94 = value
        End Set
    End Property
    Public Property Outstanding95 As String
        Get
            Return Me.Storedoutstanding95
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding95 = value
        End Set
    End Property
    Public Property Outstanding96 As String
        Get
            Return Me.Storedoutstanding96
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding96 = value
        End Set
    End Property
    Public Property Outstanding97 As String
        Get
            Return Me.Storedoutstanding97
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding97 = value
        End Set
    End Property
    Public Property Outstanding98 As String
        Get
            Return Me.Storedoutstanding98
        End Get
        Set(ByVal value As String)
            Me.Storedoutstanding98 = value
        End Set
    End Property
    ''' <summary>
    ''' Outstanding99 is the hundredth outstanding property. Only Outstanding100 comes after it in
    ''' this group.
    ''' </summary>
    Public Property Outstanding99 As String
        Get
            ' Returns Storedoutstanding99 unchanged, including any leading or trailing spaces that
            ' were stored.
            Return Me.Storedoutstanding99
        End Get
        Set(ByVal value As String)
            ' Overwrites Storedoutstanding99 with no comparison against its old value, so setting
            ' the same text again changes nothing observable.
            Me.Storedoutstanding99 = value
        End Set
    End Property
    ''' <summary>
    ''' Last outstanding slot. Nothing in the class ties OutstandingN to the same N in Need,
    ''' Achieved, Types or RemarkData. Each property is set and read on its own, so keeping rows
    ''' aligned across groups is up to the caller.
    ''' </summary>
    Public Property Outstanding100 As String
        Get
            ' Getter for slot 100, the top of the range. No slot 101 exists, so a loop that walks
            ' slots must stop at 100 inclusive.
            Return Me.Storedoutstanding100
        End Get
        Set(ByVal value As String)
            ' Setting slot 100 leaves slots 0 to 99 unchanged. Each slot has its own field, and
            ' nothing shifts or wraps.
            Me.Storedoutstanding100 = value
        End Set
    End Property


    ''' <summary>
    ''' Slot 0 of the need group, backed by StoredNeed. The properties appear in the order
    ''' Outstanding, Need, Achieved, while the fields are declared Outstanding, Achieved, Need.
    ''' Declaration order has no effect; only the field named inside each property decides where its
    ''' value goes.
    ''' </summary>
    Public Property Need As String
        Get
            ' Returns the unsuffixed need slot. Like Outstanding, this slot 0 name has no number,
            ' so building "Need" & 0 gives Need0, which is not a member.
            Return Me.StoredNeed
        End Get
        Set(ByVal value As String)
            ' Stores the value without checking it against Outstanding or Achieved, even though
            ' all three groups use slot 0.
            Me.StoredNeed = value
        End Set
    End Property
    ''' <summary>
    ''' Each NeedN reads and writes StoredNeedN with the same N, for example Need42 uses
    ''' StoredNeed42.
    ''' </summary>
    Public Property Need1 As String
        Get
            ' Need1 returns StoredNeed1, the second need slot.
            Return Me.StoredNeed1
        End Get
        Set(ByVal value As String)
            ' Assigning Nothing to Need1 puts the slot back to its starting state. Nothing here
            ' tells a slot cleared that way from one that was never set.
            Me.StoredNeed1 = value
        End Set
    End Property
    ''' <summary>
    ''' Need2 pairs with StoredNeed2. Like every slot property, it has both a public Get and a
    ''' public Set, so any caller can overwrite it.
    ''' </summary>
    Public Property Need2 As String
        Get
            Return Me.StoredNeed2
        End Get
        Set(ByVal value As String)
            Me.StoredNeed2 = value
        End Set
    End Property
    Public Property Need3 As String
        Get
            Return Me.StoredNeed3
        End Get
        Set(ByVal value As String)
            Me.StoredNeed3 = value
        End Set
    End Property
    Public Property Need4 As String
        Get
            Return Me.StoredNeed4
        End Get
        Set(ByVal value As String)
            Me.StoredNeed4 = value
        End Set
    End Property
    Public Property Need5 As String
        Get
            Return Me.StoredNeed5
        End Get
        Set(ByVal value As String)
            Me.StoredNeed5 = value
        End Set
    End Property
    Public Property Need6 As String
        Get
            Return Me.StoredNeed6
        End Get
        Set(ByVal value As String)
            Me.StoredNeed6 = value
        End Set
    End Property
    Public Property Need7 As String
        Get
            Return Me.StoredNeed7
        End Get
        Set(ByVal value As String)
            Me.StoredNeed7 = value
        End Set
    End Property
    Public Property Need8 As String
        Get
            Return Me.StoredNeed8
        End Get
        Set(ByVal value As String)
            Me.StoredNeed8 = value
        End Set
    End Property
    Public Property Need9 As String
        Get
            Return Me.StoredNeed9
        End Get
        Set(ByVal value As String)
            Me.StoredNeed9 = value
        End Set
    End Property
    ''' <summary>
    ''' Need10 is the eleventh need slot: slot 0 plus suffixes 1 to 10.
    ''' </summary>
    Public Property Need10 As String
        Get
            Return Me.StoredNeed10
        End Get
        Set(ByVal value As String)
            Me.StoredNeed10 = value
        End Set
    End Property
    Public Property Need11 As String
        Get
            Return Me.StoredNeed11
        End Get
        Set(ByVal value As String)
            Me.StoredNeed11 = value
        End Set
    End Property
    Public Property Need12 As String
        Get
            Return Me.StoredNeed12
        End Get
        Set(ByVal value As String)
            Me.StoredNeed12 = value
        End Set
    End Property
    Public Property Need13 As String
        Get
            Return Me.StoredNeed13
        End Get
        Set(ByVal value As String)
            Me.StoredNeed13 = value
        End Set
    End Property
    Public Property Need14 As String
        Get
            Return Me.StoredNeed14
        End Get
        Set(ByVal value As String)
            Me.StoredNeed14 = value
        End Set
    End Property
    Public Property Need15 As String
        Get
            Return Me.StoredNeed15
        End Get
        Set(ByVal value As String)
            Me.StoredNeed15 = value
        End Set
    End Property
    Public Property Need16 As String
        Get
            Return Me.StoredNeed16
        End Get
        Set(ByVal value As String)
            Me.StoredNeed16 = value
        End Set
    End Property
    Public Property Need17 As String
        Get
            Return Me.StoredNeed17
        End Get
        Set(ByVal value As String)
            Me.StoredNeed17 = value
        End Set
    End Property
    Public Property Need18 As String
        Get
            Return Me.StoredNeed18
        End Get
        Set(ByVal value As String)
            Me.StoredNeed18 = value
        End Set
    End Property
    Public Property Need19 As String
        Get
            Return Me.StoredNeed19
        End Get
        Set(ByVal value As String)
            Me.StoredNeed19 = value
        End Set
    End Property
    Public Property Need20 As String
        Get
            Return Me.StoredNeed20
        End Get
        Set(ByVal value As String)
            Me.StoredNeed20 = value
        End Set
    End Property
    Public Property Need21 As String
        Get
            Return Me.StoredNeed21
        End Get
        Set(ByVal value As String)
            Me.StoredNeed21 = value
        End Set
    End Property
    Public Property Need22 As String
        Get
            Return Me.StoredNeed22
        End Get
        Set(ByVal value As String)
            Me.StoredNeed22 = value
        End Set
    End Property
    Public Property Need23 As String
        Get
            Return Me.StoredNeed23
        End Get
        Set(ByVal value As String)
            Me.StoredNeed23 = value
        End Set
    End Property
    Public Property Need24 As String
        Get
            Return Me.StoredNeed24
        End Get
        Set(ByVal value As String)
            Me.StoredNeed24 = value
        End Set
    End Property
    Public Property Need25 As String
        Get
            Return Me.StoredNeed25
        End Get
        Set(ByVal value As String)
            Me.StoredNeed25 = value
        End Set
    End Property
    Public Property Need26 As String
        Get
            Return Me.StoredNeed26
        End Get
        Set(ByVal value As String)
            Me.StoredNeed26 = value
        End Set
    End Property
    Public Property Need27 As String
        Get
            Return Me.StoredNeed27
        End Get
        Set(ByVal value As String)
            Me.StoredNeed27 = value
        End Set
    End Property
    Public Property Need28 As String
        Get
            Return Me.StoredNeed28
        End Get
        Set(ByVal value As String)
            Me.StoredNeed28 = value
        End Set
    End Property
    Public Property Need29 As String
        Get
            Return Me.StoredNeed29
        End Get
        Set(ByVal value As String)
            Me.StoredNeed29 = value
        End Set
    End Property
    Public Property Need30 As String
        Get
            Return Me.StoredNeed30
        End Get
        Set(ByVal value As String)
            Me.StoredNeed30 = value
        End Set
    End Property
    Public Property Need31 As String
        Get
            Return Me.StoredNeed31
        End Get
        Set(ByVal value As String)
            Me.StoredNeed31 = value
        End Set
    End Property
    Public Property Need32 As String
        Get
            Return Me.StoredNeed32
        End Get
        Set(ByVal value As String)
            Me.StoredNeed32 = value
        End Set
    End Property
    Public Property Need33 As String
        Get
            Return Me.StoredNeed33
        End Get
        Set(ByVal value As String)
            Me.StoredNeed33 = value
        End Set
    End Property
    Public Property Need34 As String
        Get
            Return Me.StoredNeed34
        End Get
        Set(ByVal value As String)
            Me.StoredNeed34 = value
        End Set
    End Property
    Public Property Need35 As String
        Get
            Return Me.StoredNeed35
        End Get
        Set(ByVal value As String)
            Me.StoredNeed35 = value
        End Set
    End Property
    Public Property Need36 As String
        Get
            Return Me.StoredNeed36
        End Get
        Set(ByVal value As String)
            Me.StoredNeed36 = value
        End Set
    End Property
    Public Property Need37 As String
        Get
            Return Me.StoredNeed37
        End Get
        Set(ByVal value As String)
            Me.StoredNeed37 = value
        End Set
    End Property
    Public Property Need38 As String
        Get
            Return Me.StoredNeed38
        End Get
        Set(ByVal value As String)
            Me.StoredNeed38 = value
        End Set
    End Property
    Public Property Need39 As String
        Get
            Return Me.StoredNeed39
        End Get
        Set(ByVal value As String)
            Me.StoredNeed39 = value
        End Set
    End Property
    Public Property Need40 As String
        Get
            Return Me.StoredNeed40
        End Get
        Set(ByVal value As String)
            Me.StoredNeed40 = value
        End Set
    End Property
    Public Property Need41 As String
        Get
            Return Me.StoredNeed41
        End Get
        Set(ByVal value As String)
            Me.StoredNeed41 = value
        End Set
    End Property
    Public Property Need42 As String
        Get
            Return Me.StoredNeed42
        End Get
        Set(ByVal value As String)
            Me.StoredNeed42 = value
        End Set
    End Property
    Public Property Need43 As String
        Get
            Return Me.StoredNeed43
        End Get
        Set(ByVal value As String)
            Me.StoredNeed43 = value
        End Set
    End Property
    Public Property Need44 As String
        Get
            Return Me.StoredNeed44
        End Get
        Set(ByVal value As String)
            Me.StoredNeed44 = value
        End Set
    End Property
    Public Property Need45 As String
        Get
            Return Me.StoredNeed45
        End Get
        Set(ByVal value As String)
            Me.StoredNeed45 = value
        End Set
    End Property
    Public Property Need46 As String
        Get
            Return Me.StoredNeed46
        End Get
        Set(ByVal value As String)
            Me.StoredNeed46 = value
        End Set
    End Property
    Public Property Need47 As String
        Get
            Return Me.StoredNeed47
        End Get
        Set(ByVal value As String)
            Me.StoredNeed47 = value
        End Set
    End Property
    Public Property Need48 As String
        Get
            Return Me.StoredNeed48
        End Get
        Set(ByVal value As String)
            Me.StoredNeed48 = value
        End Set
    End Property
    Public Property Need49 As String
        Get
            Return Me.StoredNeed49
        End Get
        Set(ByVal value As String)
            Me.StoredNeed49 = value
        End Set
    End Property
    ''' <summary>
    ''' Need50 is the 51st need property and backs onto StoredNeed50.
    ''' </summary>
    Public Property Need50 As String
        Get
            ' The getter reads only StoredNeed50, and no other field is consulted or combined into
            ' the result.
            Return Me.StoredNeed50
        End Get
        Set(ByVal value As String)
            Me.StoredNeed50 = value
        End Set
    End Property
    Public Property Need51 As String
        Get
            Return Me.StoredNeed51
        End Get
        Set(ByVal value As String)
            Me.StoredNeed51 = value
        End Set
    End Property
    Public Property Need52 As String
        Get
            Return Me.StoredNeed52
        End Get
        Set(ByVal value As String)
            Me.StoredNeed52 = value
        End Set
    End Property
    Public Property Need53 As String
        Get
            Return Me.StoredNeed53
        End Get
        Set(ByVal value As String)
            Me.StoredNeed53 = value
        End Set
    End Property
    Public Property Need54 As String
        Get
            Return Me.StoredNeed54
        End Get
        Set(ByVal value As String)
            Me.StoredNeed54 = value
        End Set
    End Property
    Public Property Need55 As String
        Get
            Return Me.StoredNeed55
        End Get
        Set(ByVal value As String)
            Me.StoredNeed55 = value
        End Set
    End Property
    Public Property Need56 As String
        Get
            Return Me.StoredNeed56
        End Get
        Set(ByVal value As String)
            Me.StoredNeed56 = value
        End Set
    End Property
    Public Property Need57 As String
        Get
            Return Me.StoredNeed57
        End Get
        Set(ByVal value As String)
            Me.StoredNeed57 = value
        End Set
    End Property
    Public Property Need58 As String
        Get
            Return Me.StoredNeed58
        End Get
        Set(ByVal value As String)
            Me.StoredNeed58 = value
        End Set
    End Property
    Public Property Need59 As String
        Get
            Return Me.StoredNeed59
        End Get
        Set(ByVal value As String)
            Me.StoredNeed59 = value
        End Set
    End Property
    Public Property Need60 As String
        Get
            Return Me.StoredNeed60
        End Get
        Set(ByVal value As String)
            Me.StoredNeed60 = value
        End Set
    End Property
    Public Property Need61 As String
        Get
            Return Me.StoredNeed61
        End Get
        Set(ByVal value As String)
            Me.StoredNeed61 = value
        End Set
    End Property
    Public Property Need62 As String
        Get
            Return Me.StoredNeed62
        End Get
        Set(ByVal value As String)
            Me.StoredNeed62 = value
        End Set
    End Property
    Public Property Need63 As String
        Get
            Return Me.StoredNeed63
        End Get
        Set(ByVal value As String)
            Me.StoredNeed63 = value
        End Set
    End Property
    Public Property Need64 As String
        Get
            Return Me.StoredNeed64
        End Get
        Set(ByVal value As String)
            Me.StoredNeed64 = value
        End Set
    End Property
    Public Property Need65 As String
        Get
            Return Me.StoredNeed65
        End Get
        Set(ByVal value As String)
            Me.StoredNeed65 = value
        End Set
    End Property
    Public Property Need66 As String
        Get
            Return Me.StoredNeed66
        End Get
        Set(ByVal value As String)
            Me.StoredNeed66 = value
        End Set
    End Property
    Public Property Need67 As String
        Get
            Return Me.StoredNeed67
        End Get
        Set(ByVal value As String)
            Me.StoredNeed67 = value
        End Set
    End Property
    Public Property Need68 As String
        Get
            Return Me.StoredNeed68
        End Get
        Set(ByVal value As String)
            Me.StoredNeed68 = value
        End Set
    End Property
    Public Property Need69 As String
        Get
            Return Me.StoredNeed69
        End Get
        Set(ByVal value As String)
            Me.StoredNeed69 = value
        End Set
    End Property
    Public Property Need70 As String
        Get
            Return Me.StoredNeed70
        End Get
        Set(ByVal value As String)
            Me.StoredNeed70 = value
        End Set
    End Property
    Public Property Need71 As String
        Get
            Return Me.StoredNeed71
        End Get
        Set(ByVal value As String)
            Me.StoredNeed71 = value
        End Set
    End Property
    Public Property Need72 As String
        Get
            Return Me.StoredNeed72
        End Get
        Set(ByVal value As String)
            Me.StoredNeed72 = value
        End Set
    End Property
    Public Property Need73 As String
        Get
            Return Me.StoredNeed73
        End Get
        Set(ByVal value As String)
            Me.StoredNeed73 = value
        End Set
    End Property
    Public Property Need74 As String
        Get
            Return Me.StoredNeed74
        End Get
        Set(ByVal value As String)
            Me.StoredNeed74 = value
        End Set
    End Property
    Public Property Need75 As String
        Get
            Return Me.StoredNeed75
        End Get
        Set(ByVal value As String)
            Me.StoredNeed75 = value
        End Set
    End Property
    Public Property Need76 As String
        Get
            Return Me.StoredNeed76
        End Get
        Set(ByVal value As String)
            Me.StoredNeed76 = value
        End Set
    End Property
    Public Property Need77 As String
        Get
            Return Me.StoredNeed77
        End Get
        Set(ByVal value As String)
            Me.StoredNeed77 = value
        End Set
    End Property
    Public Property Need78 As String
        Get
            Return Me.StoredNeed78
        End Get
        Set(ByVal value As String)
            Me.StoredNeed78 = value
        End Set
    End Property
    Public Property Need79 As String
        Get
            Return Me.StoredNeed79
        End Get
        Set(ByVal value As String)
            Me.StoredNeed79 = value
        End Set
    End Property
    Public Property Need80 As String
        Get
            Return Me.StoredNeed80
        End Get
        Set(ByVal value As String)
            Me.StoredNeed80 = value
        End Set
    End Property
    Public Property Need81 As String
        Get
            Return Me.StoredNeed81
        End Get
        Set(ByVal value As String)
            Me.StoredNeed81 = value
        End Set
    End Property
    Public Property Need82 As String
        Get
            Return Me.StoredNeed82
        End Get
        Set(ByVal value As String)
            Me.StoredNeed82 = value
        End Set
    End Property
    Public Property Need83 As String
        Get
            Return Me.StoredNeed83
        End Get
        Set(ByVal value As String)
            Me.StoredNeed83 = value
        End Set
    End Property
    Public Property Need84 As String
        Get
            Return Me.StoredNeed84
        End Get
        Set(ByVal value As String)
            Me.StoredNeed84 = value
        End Set
    End Property
    Public Property Need85 As String
        Get
            Return Me.StoredNeed85
        End Get
        Set(ByVal value As String)
            Me.StoredNeed85 = value
        End Set
    End Property
    Public Property Need86 As String
        Get
            Return Me.StoredNeed86
        End Get
        Set(ByVal value As String)
            Me.StoredNeed86 = value
        End Set
    End Property
    Public Property Need87 As String
        Get
            Return Me.StoredNeed87
        End Get
        Set(ByVal value As String)
            Me.StoredNeed87 = value
        End Set
    End Property
    Public Property Need88 As String
        Get
            Return Me.StoredNeed88
        End Get
        Set(ByVal value As String)
            Me.StoredNeed88 = value
        End Set
    End Property
    Public Property Need89 As String
        Get
            Return Me.StoredNeed89
        End Get
        Set(ByVal value As String)
            Me.StoredNeed89 = value
        End Set
    End Property
    Public Property Need90 As String
        Get
            Return Me.StoredNeed90
        End Get
        Set(ByVal value As String)
            Me.StoredNeed90 = value
        End Set
    End Property
    Public Property Need91 As String
        Get
            Return Me.StoredNeed91
        End Get
        Set(ByVal value As String)
            Me.StoredNeed91 = value
        End Set
    End Property
    Public Property Need92 As String
        Get
            Return Me.StoredNeed92
        End Get
        Set(ByVal value As String)
            Me.StoredNeed92 = value
        End Set
    End Property
    Public Property Need93 As String
        Get
            Return Me.StoredNeed93
        End Get
        Set(ByVal value As String)
            Me.StoredNeed93 = value
        End Set
    End Property
    Public Property Need94 As String
        Get
            Return Me.StoredNeed94
        End Get
        Set(ByVal value As String)
            Me.StoredNeed94 = value
        End Set
    End Property
    Public Property Need95 As String
        Get
            Return Me.StoredNeed95
        End Get
        Set(ByVal value As String)
            Me.StoredNeed95 = value
        End Set
    End Property
    Public Property Need96 As String
        Get
            Return Me.StoredNeed96
        End Get
        Set(ByVal value As String)
            Me.StoredNeed96 = value
        End Set
    End Property
    Public Property Need97 As String
        Get
            Return Me.StoredNeed97
        End Get
        Set(ByVal value As String)
            Me.StoredNeed97 = value
        End Set
    End Property
    Public Property Need98 As String
        Get
            Return Me.StoredNeed98
        End Get
        Set(ByVal value As String)
            Me.StoredNeed98 = value
        End Set
    End Property
    ''' <summary>
    ''' Need99 is the hundredth need property. Need100 follows and is the last.
    ''' </summary>
    Public Property Need99 As String
        Get
            ' Returns StoredNeed99 exactly as it was stored.
            Return Me.StoredNeed99
        End Get
        Set(ByVal value As String)
            ' Replaces StoredNeed99 outright. Earlier text in the slot is not appended to or kept.
            Me.StoredNeed99 = value
        End Set
    End Property
    ''' <summary>
    ''' Last need slot, number 100, which makes 101 need properties in all.
    ''' </summary>
    Public Property Need100 As String
        Get
            ' Getter for need slot 100, the highest need index. A slot loop for this group runs 0
            ' to 100, with 0 reached through the unsuffixed Need.
            Return Me.StoredNeed100
        End Get
        Set(ByVal value As String)
            ' Writes StoredNeed100 only, and leaves Outstanding100, Achieved100, Types100 and
            ' RemarkData100 as they were.
            Me.StoredNeed100 = value
        End Set
    End Property


    ''' <summary>
    ''' Slot 0 of the achieved group, backed by Storedachieved. The case difference between the
    ''' property and the field is harmless in VB.
    ''' </summary>
    Public Property Achieved As String
        Get
            ' Returns slot 0 of the achieved group. The lowercase field name still resolves to the
            ' same field that the setter below writes.
            Return Me.Storedachieved
        End Get
        Set(ByVal value As String)
            ' Stores the value without reference to Need or Outstanding at slot 0, so the three
            ' groups can disagree at the same index.
            Me.Storedachieved = value
        End Set
    End Property
    ''' <summary>
    ''' Each AchievedN reads and writes StoredachievedN with the same N, for example Achieved15 uses
    ''' Storedachieved15.
    ''' </summary>
    Public Property Achieved1 As String
        Get
            ' Achieved1 returns Storedachieved1, the second achieved slot.
            Return Me.Storedachieved1
        End Get
        Set(ByVal value As String)
            ' Stores the given reference. Nothing, empty and long strings are all kept as they
            ' are.
            Me.Storedachieved1 = value
        End Set
    End Property
    ''' <summary>
    ''' Achieved2 pairs with Storedachieved2, and the number after the stem is the same in the
    ''' property and in its field.
    ''' </summary>
    Public Property Achieved2 As String
        Get
            Return Me.Storedachieved2
        End Get
        Set(ByVal value As String)
            Me.Storedachieved2 = value
        End Set
    End Property
    Public Property Achieved3 As String
        Get
            Return Me.Storedachieved3
        End Get
        Set(ByVal value As String)
            Me.Storedachieved3 = value
        End Set
    End Property
    Public Property Achieved4 As String
        Get
            Return Me.Storedachieved4
        End Get
        Set(ByVal value As String)
            Me.Storedachieved4 = value
        End Set
    End Property
    Public Property Achieved5 As String
        Get
            Return Me.Storedachieved5
        End Get
        Set(ByVal value As String)
            Me.Storedachieved5 = value
        End Set
    End Property
    Public Property Achieved6 As String
        Get
            Return Me.Storedachieved6
        End Get
        Set(ByVal value As String)
            Me.Storedachieved6 = value
        End Set
    End Property
    Public Property Achieved7 As String
        Get
            Return Me.Storedachieved7
        End Get
        Set(ByVal value As String)
            Me.Storedachieved7 = value
        End Set
    End Property
    Public Property Achieved8 As String
        Get
            Return Me.Storedachieved8
        End Get
        Set(ByVal value As String)
            Me.Storedachieved8 = value
        End Set
    End Property
    Public Property Achieved9 As String
        Get
            Return Me.Storedachieved9
        End Get
        Set(ByVal value As String)
            Me.Storedachieved9 = value
        End Set
    End Property
    ''' <summary>
    ''' Achieved10 is the eleventh achieved slot, counting the unsuffixed slot 0.
    ''' </summary>
    Public Property Achieved10 As String
        Get
            Return Me.Storedachieved10
        End Get
        Set(ByVal value As String)
            Me.Storedachieved10 = value
        End Set
    End Property
    Public Property Achieved11 As String
        Get
            Return Me.Storedachieved11
        End Get
        Set(ByVal value As String)
            Me.Storedachieved11 = value
        End Set
    End Property
    Public Property Achieved12 As String
        Get
            Return Me.Storedachieved12
        End Get
        Set(ByVal value As String)
            Me.Storedachieved12 = value
        End Set
    End Property
    Public Property Achieved13 As String
        Get
            Return Me.Storedachieved13
        End Get
        Set(ByVal value As String)
            Me.Storedachieved13 = value
        End Set
    End Property
    Public Property Achieved14 As String
        Get
            Return Me.Storedachieved14
        End Get
        Set(ByVal value As String)
            Me.Storedachieved14 = value
        End Set
    End Property
    Public Property Achieved15 As String
        Get
            Return Me.Storedachieved15
        End Get
        Set(ByVal value As String)
            Me.Storedachieved15 = value
        End Set
    End Property
    Public Property Achieved16 As String
        Get
            Return Me.Storedachieved16
        End Get
        Set(ByVal value As String)
            Me.Storedachieved16 = value
        End Set
    End Property
    Public Property Achieved17 As String
        Get
            Return Me.Storedachieved17
        End Get
        Set(ByVal value As String)
            Me.Storedachieved17 = value
        End Set
    End Property
    Public Property Achieved18 As String
        Get
            Return Me.Storedachieved18
        End Get
        Set(ByVal value As String)
            Me.Storedachieved18 = value
        End Set
    End Property
    Public Property Achieved19 As String
        Get
            Return Me.Storedachieved19
        End Get
        Set(ByVal value As String)
            Me.Storedachieved19 = value
        End Set
    End Property
    Public Property Achieved20 As String
        Get
            Return Me.Storedachieved20
        End Get
        Set(ByVal value As String)
            Me.Storedachieved20 = value
        End Set
    End Property
    Public Property Achieved21 As String
        Get
            Return Me.Storedachieved21
        End Get
        Set(ByVal value As String)
            Me.Storedachieved21 = value
        End Set
    End Property
    Public Property Achieved22 As String
        Get
            Return Me.Storedachieved22
        End Get
        Set(ByVal value As String)
            Me.Storedachieved22 = value
        End Set
    End Property
    Public Property Achieved23 As String
        Get
            Return Me.Storedachieved23
        End Get
        Set(ByVal value As String)
            Me.Storedachieved23 = value
        End Set
    End Property
    Public Property Achieved24 As String
        Get
            Return Me.Storedachieved24
        End Get
        Set(ByVal value As String)
            Me.Storedachieved24 = value
        End Set
    End Property
    Public Property Achieved25 As String
        Get
            Return Me.Storedachieved25
        End Get
        Set(ByVal value As String)
            Me.Storedachieved25 = value
        End Set
    End Property
    Public Property Achieved26 As String
        Get
            Return Me.Storedachieved26
        End Get
        Set(ByVal value As String)
            Me.Storedachieved26 = value
        End Set
    End Property
    Public Property Achieved27 As String
        Get
            Return Me.Storedachieved27
        End Get
        Set(ByVal value As String)
            Me.Storedachieved27 = value
        End Set
    End Property
    Public Property Achieved28 As String
        Get
            Return Me.Storedachieved28
        End Get
        Set(ByVal value As String)
            Me.Storedachieved28 = value
        End Set
    End Property
    Public Property Achieved29 As String
        Get
            Return Me.Storedachieved29
        End Get
        Set(ByVal value As String)
            Me.Storedachieved29 = value
        End Set
    End Property
    Public Property Achieved30 As String
        Get
            Return Me.Storedachieved30
        End Get
        Set(ByVal value As String)
            Me.Storedachieved30 = value
        End Set
    End Property
    Public Property Achieved31 As String
        Get
            Return Me.Storedachieved31
        End Get
        Set(ByVal value As String)
            Me.Storedachieved31 = value
        End Set
    End Property
    Public Property Achieved32 As String
        Get
            Return Me.Storedachieved32
        End Get
        Set(ByVal value As String)
            Me.Storedachieved32 = value
        End Set
    End Property
    Public Property Achieved33 As String
        Get
            Return Me.Storedachieved33
        End Get
        Set(ByVal value As String)
            Me.Storedachieved33 = value
        End Set
    End Property
    Public Property Achieved34 As String
        Get
            Return Me.Storedachieved34
        End Get
        Set(ByVal value As String)
            Me.Storedachieved34 = value
        End Set
    End Property
    Public Property Achieved35 As String
        Get
            Return Me.Storedachieved35
        End Get
        Set(ByVal value As String)
            Me.Storedachieved35 = value
        End Set
    End Property
    Public Property Achieved36 As String
        Get
            Return Me.Storedachieved36
        End Get
        Set(ByVal value As String)
            Me.Storedachieved36 = value
        End Set
    End Property
    Public Property Achieved37 As String
        Get
            Return Me.Storedachieved37
        End Get
        Set(ByVal value As String)
            Me.Storedachieved37 = value
        End Set
    End Property
    Public Property Achieved38 As String
        Get
            Return Me.Storedachieved38
        End Get
        Set(ByVal value As String)
            Me.Storedachieved38 = value
        End Set
    End Property
    Public Property Achieved39 As String
        Get
            Return Me.Storedachieved39
        End Get
        Set(ByVal value As String)
            Me.Storedachieved39 = value
        End Set
    End Property
    Public Property Achieved40 As String
        Get
            Return Me.Storedachieved40
        End Get
        Set(ByVal value As String)
            Me.Storedachieved40 = value
        End Set
    End Property
    Public Property Achieved41 As String
        Get
            Return Me.Storedachieved41
        End Get
        Set(ByVal value As String)
            Me.Storedachieved41 = value
        End Set
    End Property
    Public Property Achieved42 As String
        Get
            Return Me.Storedachieved42
        End Get
        Set(ByVal value As String)
            Me.Storedachieved42 = value
        End Set
    End Property
    Public Property Achieved43 As String
        Get
            Return Me.Storedachieved43
        End Get
        Set(ByVal value As String)
            Me.Storedachieved43 = value
        End Set
    End Property
    Public Property Achieved44 As String
        Get
            Return Me.Storedachieved44
        End Get
        Set(ByVal value As String)
            Me.Storedachieved44 = value
        End Set
    End Property
    Public Property Achieved45 As String
        Get
            Return Me.Storedachieved45
        End Get
        Set(ByVal value As String)
            Me.Storedachieved45 = value
        End Set
    End Property
    Public Property Achieved46 As String
        Get
            Return Me.Storedachieved46
        End Get
        Set(ByVal value As String)
            Me.Storedachieved46 = value
        End Set
    End Property
    Public Property Achieved47 As String
        Get
            Return Me.Storedachieved47
        End Get
        Set(ByVal value As String)
            Me.Storedachieved47 = value
        End Set
    End Property
    Public Property Achieved48 As String
        Get
            Return Me.Storedachieved48
        End Get
        Set(ByVal value As String)
            Me.Storedachieved48 = value
        End Set
    End Property
    Public Property Achieved49 As String
        Get
            Return Me.Storedachieved49
        End Get
        Set(ByVal value As String)
            Me.Storedachieved49 = value
        End Set
    End Property
    ''' <summary>
    ''' Achieved50 is the 51st achieved property and reads Storedachieved50.
    ''' </summary>
    Public Property Achieved50 As String
        Get
            ' Has no side effects, so reading Achieved50 while building a report does not alter
            ' the object.
            Return Me.Storedachieved50
        End Get
        Set(ByVal value As String)
            Me.Storedachieved50 = value
        End Set
    End Property
    Public Property Achieved51 As String
        Get
            Return Me.Storedachieved51
        End Get
        Set(ByVal value As String)
            Me.Storedachieved51 = value
        End Set
    End Property
    Public Property Achieved52 As String
        Get
            Return Me.Storedachieved52
        End Get
        Set(ByVal value As String)
            Me.Storedachieved52 = value
        End Set
    End Property
    Public Property Achieved53 As String
        Get
            Return Me.Storedachieved53
        End Get
        Set(ByVal value As String)
            Me.Storedachieved53 = value
        End Set
    End Property
    Public Property Achieved54 As String
        Get
            Return Me.Storedachieved54
        End Get
        Set(ByVal value As String)
            Me.Storedachieved54 = value
        End Set
    End Property
    Public Property Achieved55 As String
        Get
            Return Me.Storedachieved55
        End Get
        Set(ByVal value As String)
            Me.Storedachieved55 = value
        End Set
    End Property
    Public Property Achieved56 As String
        Get
            Return Me.Storedachieved56
        End Get
        Set(ByVal value As String)
            Me.Storedachieved56 = value
        End Set
    End Property
    Public Property Achieved57 As String
        Get
            Return Me.Storedachieved57
        End Get
        Set(ByVal value As String)
            Me.Storedachieved57 = value
        End Set
    End Property
    Public Property Achieved58 As String
        Get
            Return Me.Storedachieved58
        End Get
        Set(ByVal value As String)
            Me.Storedachieved58 = value
        End Set
    End Property
    Public Property Achieved59 As String
        Get
            Return Me.Storedachieved59
        End Get
        Set(ByVal value As String)
            Me.Storedachieved59 = value
        End Set
    End Property
    Public Property Achieved60 As String
        Get
            Return Me.Storedachieved60
        End Get
        Set(ByVal value As String)
            Me.Storedachieved60 = value
        End Set
    End Property
    Public Property Achieved61 As String
        Get
            Return Me.Storedachieved61
        End Get
        Set(ByVal value As String)
            Me.Storedachieved61 = value
        End Set
    End Property
    Public Property Achieved62 As String
        Get
            Return Me.Storedachieved62
        End Get
        Set(ByVal value As String)
            Me.Storedachieved62 = value
        End Set
    End Property
    Public Property Achieved63 As String
        Get
            Return Me.Storedachieved63
        End Get
        Set(ByVal value As String)
            Me.Storedachieved63 = value
        End Set
    End Property
    Public Property Achieved64 As String
        Get
            Return Me.Storedachieved64
        End Get
        Set(ByVal value As String)
            Me.Storedachieved64 = value
        End Set
    End Property
    Public Property Achieved65 As String
        Get
            Return Me.Storedachieved65
        End Get
        Set(ByVal value As String)
            Me.Storedachieved65 = value
        End Set
    End Property
    Public Property Achieved66 As String
        Get
            Return Me.Storedachieved66
        End Get
        Set(ByVal value As String)
            Me.Storedachieved66 = value
        End Set
    End Property
    Public Property Achieved67 As String
        Get
            Return Me.Storedachieved67
        End Get
        Set(ByVal value As String)
            Me.Storedachieved67 = value
        End Set
    End Property
    Public Property Achieved68 As String
        Get
            Return Me.Storedachieved68
        End Get
        Set(ByVal value As String)
            Me.Storedachieved68 = value
        End Set
    End Property
    Public Property Achieved69 As String
        Get
            Return Me.Storedachieved69
        End Get
        Set(ByVal value As String)
            Me.Storedachieved69 = value
        End Set
    End Property
    Public Property Achieved70 As String
        Get
            Return Me.Storedachieved70
        End Get
        Set(ByVal value As String)
            Me.Storedachieved70 = value
        End Set
    End Property
    Public Property Achieved71 As String
        Get
            Return Me.Storedachieved71
        End Get
        Set(ByVal value As String)
            Me.Storedachieved71 = value
        End Set
    End Property
    Public Property Achieved72 As String
        Get
            Return Me.Storedachieved72
        End Get
        Set(ByVal value As String)
            Me.Storedachieved72 = value
        End Set
    End Property
    Public Property Achieved73 As String
        Get
            Return Me.Storedachieved73
        End Get
        Set(ByVal value As String)
            Me.Storedachieved73 = value
        End Set
    End Property
    Public Property Achieved74 As String
        Get
            Return Me.Storedachieved74
        End Get
        Set(ByVal value As String)
            Me.Storedachieved74 = value
        End Set
    End Property
    Public Property Achieved75 As String
        Get
            Return Me.Storedachieved75
        End Get
        Set(ByVal value As String)
            Me.Storedachieved75 = value
        End Set
    End Property
    Public Property Achieved76 As String
        Get
            Return Me.Storedachieved76
        End Get
        Set(ByVal value As String)
            Me.Storedachieved76 = value
        End Set
    End Property
    Public Property Achieved77 As String
        Get
            Return Me.Storedachieved77
        End Get
        Set(ByVal value As String)
            Me.Storedachieved77 = value
        End Set
    End Property
    Public Property Achieved78 As String
        Get
            Return Me.Storedachieved78
        End Get
        Set(ByVal value As String)
            Me.Storedachieved78 = value
        End Set
    End Property
    Public Property Achieved79 As String
        Get
            Return Me.Storedachieved79
        End Get
        Set(ByVal value As String)
            Me.Storedachieved79 = value
        End Set
    End Property
    Public Property Achieved80 As String
        Get
            Return Me.Storedachieved80
        End Get
        Set(ByVal value As String)
            Me.Storedachieved80 = value
        End Set
    End Property
    Public Property Achieved81 As String
        Get
            Return Me.Storedachieved81
        End Get
        Set(ByVal value As String)
            Me.Storedachieved81 = value
        End Set
    End Property
    Public Property Achieved82 As String
        Get
            Return Me.Storedachieved82
        End Get
        Set(ByVal value As String)
            Me.Storedachieved82 = value
        End Set
    End Property
    Public Property Achieved83 As String
        Get
            Return Me.Storedachieved83
        End Get
        Set(ByVal value As String)
            Me.Storedachieved83 = value
        End Set
    End Property
    Public Property Achieved84 As String
        Get
            Return Me.Storedachieved84
        End Get
        Set(ByVal value As String)
            Me.Storedachieved84 = value
        End Set
    End Property
    Public Property Achieved85 As String
        Get
            Return Me.Storedachieved85
        End Get
        Set(ByVal value As String)
            Me.Storedachieved85 = value
        End Set
    End Property
    Public Property Achieved86 As String
        Get
            Return Me.Storedachieved86
        End Get
        Set(ByVal value As String)
            Me.Storedachieved86 = value
        End Set
    End Property
    Public Property Achieved87 As String
        Get
            Return Me.Storedachieved87
        End Get
        Set(ByVal value As String)
            Me.Storedachieved87 = value
        End Set
    End Property
    Public Property Achieved88 As String
        Get
            Return Me.Storedachieved88
        End Get
        Set(ByVal value As String)
            Me.Storedachieved88 = value
        End Set
    End Property
    Public Property Achieved89 As String
        Get
            Return Me.Storedachieved89
        End Get
        Set(ByVal value As String)
            Me.Storedachieved89 = value
        End Set
    End Property
    Public Property Achieved90 As String
        Get
            Return Me.Storedachieved90
        End Get
        Set(ByVal value As String)
            Me.Storedachieved90 = value
        End Set
    End Property
    Public Property Achieved91 As String
        Get
            Return Me.Storedachieved91
        End Get
        Set(ByVal value As String)
            Me.Storedachieved91 = value
        End Set
    End Property
    Public Property Achieved92 As String
        Get
            Return Me.Storedachieved92
        End Get
        Set(ByVal value As String)
            Me.Storedachieved92 = value
        End Set
    End Property
    Public Property Achieved93 As String
        Get
            Return Me.Storedachieved93
        End Get
        Set(ByVal value As String)
            Me.Storedachieved93 = value
        End Set
    End Property
    Public Property Achieved94 As String
        Get
            Return Me.Storedachieved94
        End Get
        Set(ByVal value As String)
            Me.Storedachieved94 = value
        End Set
    End Property
    Public Property Achieved95 As String
        Get
            Return Me.Storedachieved95
        End Get
        Set(ByVal value As String)
            Me.Storedachieved95 = value
        End Set
    End Property
    Public Property Achieved96 As String
        Get
            Return Me.Storedachieved96
        End Get
        Set(ByVal value As String)
            Me.Storedachieved96 = value
        End Set
    End Property
    Public Property Achieved97 As String
        Get
            Return Me.Storedachieved97
        End Get
        Set(ByVal value As String)
            Me.Storedachieved97 = value
        End Set
    End Property
    Public Property Achieved98 As String
        Get
            Return Me.Storedachieved98
        End Get
        Set(ByVal value As String)
            Me.Storedachieved98 = value
        End Set
    End Property
    ''' <summary>
    ''' Achieved99 is the hundredth achieved property.
    ''' </summary>
    Public Property Achieved99 As String
        Get
            ' Returns Storedachieved99 unchanged.
            Return Me.Storedachieved99
        End Get
        Set(ByVal value As String)
            ' Overwrites Storedachieved99, and the previous value is gone once this runs.
            Me.Storedachieved99 = value
        End Set
    End Property
    ''' <summary>
    ''' Last achieved slot, number 100.
    ''' </summary>
    Public Property Achieved100 As String
        Get
            ' Getter for achieved slot 100, the highest achieved index. There is no Achieved101.
            Return Me.Storedachieved100
        End Get
        Set(ByVal value As String)
            ' Writes only Storedachieved100. All other achieved slots keep their values.
            Me.Storedachieved100 = value
        End Set
    End Property


    ''' <summary>
    ''' One of five header properties, alongside FullName, ClassName, Term and AcademicYear. Each
    ''' holds one string for the whole report and has no numbered variants.
    ''' </summary>
    Public Property StudentID As String
        Get
            ' Returns the ID exactly as stored. To any string comparison, 007 and 7 are different
            ' IDs, and so are IDs that differ only by surrounding spaces.
            Return Me.StoredStudentID
        End Get
        Set(ByVal value As String)
            ' The ID is not parsed, so digits, letters and Nothing are all accepted. A caller that
            ' needs a numeric ID has to convert it and handle a failed conversion itself.
            Me.StoredStudentID = value
        End Set
    End Property

    ''' <summary>
    ''' Class name is free text and is not checked against any list. It is stored exactly as set,
    ''' including case and spacing.
    ''' </summary>
    Public Property ClassName As String
        Get
            ' Returns the class name text as stored. For example, a name stored with a trailing
            ' space reads back with that space.
            Return Me.StoredClassName
        End Get
        Set(ByVal value As String)
            ' Stores the class name reference. Setting it again replaces the old name and keeps no
            ' history.
            Me.StoredClassName = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by StoredTerm. Like the other header strings, it reads as Nothing until it is set.
    ''' </summary>
    Public Property Term As String
        Get
            ' Returns StoredTerm, or Nothing before the first set.
            Return Me.StoredTerm
        End Get
        Set(ByVal value As String)
            ' Stores the term text without parsing, so a label and a number are equally accepted.
            Me.StoredTerm = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by StoredAcademicYear. The text is stored as given, so any format, such as a span of
    ''' two years, is left to the caller.
    ''' </summary>
    Public Property AcademicYear As String
        Get
            ' Returns the academic year text. Because it is a string, two spans written
            ' differently compare as unequal even if they name the same years.
            Return Me.StoredAcademicYear
        End Get
        Set(ByVal value As String)
            ' Stores the year text as given. No date or year type is produced, so range checks and
            ' ordering are left to callers.
            Me.StoredAcademicYear = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 0 of the type group, backed by StoredType. The property stem Types is plural and the
    ''' field stem is singular.
    ''' </summary>
    Public Property Types As String
        Get
            ' Returns type slot 0. Building "Types" & 0 gives Types0, which does not exist, so
            ' slot 0 must be reached through Types.
            Return Me.StoredType
        End Get
        Set(ByVal value As String)
            ' Stores the value in StoredType without checking it against any list of allowed
            ' types.
            Me.StoredType = value
        End Set
    End Property
    ''' <summary>
    ''' Each TypesN reads and writes StoredTypeN with the same N, for example Types3 uses
    ''' StoredType3.
    ''' </summary>
    Public Property Types1 As String
        Get
            ' Types1 returns StoredType1, the second type slot. Only the property stem carries the
            ' plural s.
            Return Me.StoredType1
        End Get
        Set(ByVal value As String)
            ' Stores the value in StoredType1. Nothing is accepted and reads back as Nothing.
            Me.StoredType1 = value
        End Set
    End Property
    ''' <summary>
    ''' Types2 pairs with StoredType2, following the same number-for-number mapping used in every
    ''' group.
    ''' </summary>
    Public Property Types2 As String
        Get
            Return Me.StoredType2
        End Get
        Set(ByVal value As String)
            Me.StoredType2 = value
        End Set
    End Property
    Public Property Types3 As String
        Get
            Return Me.StoredType3
        End Get
        Set(ByVal value As String)
            Me.StoredType3 = value
        End Set
    End Property
    Public Property Types4 As String
        Get
            Return Me.StoredType4
        End Get
        Set(ByVal value As String)
            Me.StoredType4 = value
        End Set
    End Property
    Public Property Types5 As String
        Get
            Return Me.StoredType5
        End Get
        Set(ByVal value As String)
            Me.StoredType5 = value
        End Set
    End Property
    Public Property Types6 As String
        Get
            Return Me.StoredType6
        End Get
        Set(ByVal value As String)
            Me.StoredType6 = value
        End Set
    End Property
    Public Property Types7 As String
        Get
            Return Me.StoredType7
        End Get
        Set(ByVal value As String)
            Me.StoredType7 = value
        End Set
    End Property
    Public Property Types8 As String
        Get
            Return Me.StoredType8
        End Get
        Set(ByVal value As String)
            Me.StoredType8 = value
        End Set
    End Property
    Public Property Types9 As String
        Get
            Return Me.StoredType9
        End Get
        Set(ByVal value As String)
            Me.StoredType9 = value
        End Set
    End Property
    ''' <summary>
    ''' Types10 is the eleventh type slot, counting the unsuffixed slot 0.
    ''' </summary>
    Public Property Types10 As String
        Get
            Return Me.StoredType10
        End Get
        Set(ByVal value As String)
            Me.StoredType10 = value
        End Set
    End Property
    Public Property Types11 As String
        Get
            Return Me.StoredType11
        End Get
        Set(ByVal value As String)
            Me.StoredType11 = value
        End Set
    End Property
    Public Property Types12 As String
        Get
            Return Me.StoredType12
        End Get
        Set(ByVal value As String)
            Me.StoredType12 = value
        End Set
    End Property
    Public Property Types13 As String
        Get
            Return Me.StoredType13
        End Get
        Set(ByVal value As String)
            Me.StoredType13 = value
        End Set
    End Property
    Public Property Types14 As String
        Get
            Return Me.StoredType14
        End Get
        Set(ByVal value As String)
            Me.StoredType14 = value
        End Set
    End Property
    Public Property Types15 As String
        Get
            Return Me.StoredType15
        End Get
        Set(ByVal value As String)
            Me.StoredType15 = value
        End Set
    End Property
    Public Property Types16 As String
        Get
            Return Me.StoredType16
        End Get
        Set(ByVal value As String)
            Me.StoredType16 = value
        End Set
    End Property
    Public Property Types17 As String
        Get
            Return Me.StoredType17
        End Get
        Set(ByVal value As String)
            Me.StoredType17 = value
        End Set
    End Property
    Public Property Types18 As String
        Get
            Return Me.StoredType18
        End Get
        Set(ByVal value As String)
            Me.StoredType18 = value
        End Set
    End Property
    Public Property Types19 As String
        Get
            Return Me.StoredType19
        End Get
        Set(ByVal value As String)
            Me.StoredType19 = value
        End Set
    End Property
    Public Property Types20 As String
        Get
            Return Me.StoredType20
        End Get
        Set(ByVal value As String)
            Me.StoredType20 = value
        End Set
    End Property
    Public Property Types21 As String
        Get
            Return Me.StoredType21
        End Get
        Set(ByVal value As String)
            Me.StoredType21 = value
        End Set
    End Property
    Public Property Types22 As String
        Get
            Return Me.StoredType22
        End Get
        Set(ByVal value As String)
            Me.StoredType22 = value
        End Set
    End Property
    Public Property Types23 As String
        Get
            Return Me.StoredType23
        End Get
        Set(ByVal value As String)
            Me.StoredType23 = value
        End Set
    End Property
    Public Property Types24 As String
        Get
            Return Me.StoredType24
        End Get
        Set(ByVal value As String)
            Me.StoredType24 = value
        End Set
    End Property
    Public Property Types25 As String
        Get
            Return Me.StoredType25
        End Get
        Set(ByVal value As String)
            Me.StoredType25 = value
        End Set
    End Property
    Public Property Types26 As String
        Get
            Return Me.StoredType26
        End Get
        Set(ByVal value As String)
            Me.StoredType26 = value
        End Set
    End Property
    Public Property Types27 As String
        Get
            Return Me.StoredType27
        End Get
        Set(ByVal value As String)
            Me.StoredType27 = value
        End Set
    End Property
    Public Property Types28 As String
        Get
            Return Me.StoredType28
        End Get
        Set(ByVal value As String)
            Me.StoredType28 = value
        End Set
    End Property
    Public Property Types29 As String
        Get
            Return Me.StoredType29
        End Get
        Set(ByVal value As String)
            Me.StoredType29 = value
        End Set
    End Property
    Public Property Types30 As String
        Get
            Return Me.StoredType30
        End Get
        Set(ByVal value As String)
            Me.StoredType30 = value
        End Set
    End Property
    Public Property Types31 As String
        Get
            Return Me.StoredType31
        End Get
        Set(ByVal value As String)
            Me.StoredType31 = value
        End Set
    End Property
    Public Property Types32 As String
        Get
            Return Me.StoredType32
        End Get
        Set(ByVal value As String)
            Me.StoredType32 = value
        End Set
    End Property
    Public Property Types33 As String
        Get
            Return Me.StoredType33
        End Get
        Set(ByVal value As String)
            Me.StoredType33 = value
        End Set
    End Property
    Public Property Types34 As String
        Get
            Return Me.StoredType34
        End Get
        Set(ByVal value As String)
            Me.StoredType34 = value
        End Set
    End Property
    Public Property Types35 As String
        Get
            Return Me.StoredType35
        End Get
        Set(ByVal value As String)
            Me.StoredType35 = value
        End Set
    End Property
    Public Property Types36 As String
        Get
            Return Me.StoredType36
        End Get
        Set(ByVal value As String)
            Me.StoredType36 = value
        End Set
    End Property
    Public Property Types37 As String
        Get
            Return Me.StoredType37
        End Get
        Set(ByVal value As String)
            Me.StoredType37 = value
        End Set
    End Property
    Public Property Types38 As String
        Get
            Return Me.StoredType38
        End Get
        Set(ByVal value As String)
            Me.StoredType38 = value
        End Set
    End Property
    Public Property Types39 As String
        Get
            Return Me.StoredType39
        End Get
        Set(ByVal value As String)
            Me.StoredType39 = value
        End Set
    End Property
    Public Property Types40 As String
        Get
            Return Me.StoredType40
        End Get
        Set(ByVal value As String)
            Me.StoredType40 = value
        End Set
    End Property
    Public Property Types41 As String
        Get
            Return Me.StoredType41
        End Get
        Set(ByVal value As String)
            Me.StoredType41 = value
        End Set
    End Property
    Public Property Types42 As String
        Get
            Return Me.StoredType42
        End Get
        Set(ByVal value As String)
            Me.StoredType42 = value
        End Set
    End Property
    Public Property Types43 As String
        Get
            Return Me.StoredType43
        End Get
        Set(ByVal value As String)
            Me.StoredType43 = value
        End Set
    End Property
    Public Property Types44 As String
        Get
            Return Me.StoredType44
        End Get
        Set(ByVal value As String)
            Me.StoredType44 = value
        End Set
    End Property
    Public Property Types45 As String
        Get
            Return Me.StoredType45
        End Get
        Set(ByVal value As String)
            Me.StoredType45 = value
        End Set
    End Property
    Public Property Types46 As String
        Get
            Return Me.StoredType46
        End Get
        Set(ByVal value As String)
            Me.StoredType46 = value
        End Set
    End Property
    Public Property Types47 As String
        Get
            Return Me.StoredType47
        End Get
        Set(ByVal value As String)
            Me.StoredType47 = value
        End Set
    End Property
    Public Property Types48 As String
        Get
            Return Me.StoredType48
        End Get
        Set(ByVal value As String)
            Me.StoredType48 = value
        End Set
    End Property
    Public Property Types49 As String
        Get
            Return Me.StoredType49
        End Get
        Set(ByVal value As String)
            Me.StoredType49 = value
        End Set
    End Property
    ''' <summary>
    ''' Types50 is the 51st type property and reads StoredType50.
    ''' </summary>
    Public Property Types50 As String
        Get
            ' Returns StoredType50 exactly as stored, with no trimming or change of case.
            Return Me.StoredType50
        End Get
        Set(ByVal value As String)
            Me.StoredType50 = value
        End Set
    End Property
    Public Property Types51 As String
        Get
            Return Me.StoredType51
        End Get
        Set(ByVal value As String)
            Me.StoredType51 = value
        End Set
    End Property
    Public Property Types52 As String
        Get
            Return Me.StoredType52
        End Get
        Set(ByVal value As String)
            Me.StoredType52 = value
        End Set
    End Property
    Public Property Types53 As String
        Get
            Return Me.StoredType53
        End Get
        Set(ByVal value As String)
            Me.StoredType53 = value
        End Set
    End Property
    Public Property Types54 As String
        Get
            Return Me.StoredType54
        End Get
        Set(ByVal value As String)
            Me.StoredType54 = value
        End Set
    End Property
    Public Property Types55 As String
        Get
            Return Me.StoredType55
        End Get
        Set(ByVal value As String)
            Me.StoredType55 = value
        End Set
    End Property
    Public Property Types56 As String
        Get
            Return Me.StoredType56
        End Get
        Set(ByVal value As String)
            Me.StoredType56 = value
        End Set
    End Property
    Public Property Types57 As String
        Get
            Return Me.StoredType57
        End Get
        Set(ByVal value As String)
            Me.StoredType57 = value
        End Set
    End Property
    Public Property Types58 As String
        Get
            Return Me.StoredType58
        End Get
        Set(ByVal value As String)
            Me.StoredType58 = value
        End Set
    End Property
    Public Property Types59 As String
        Get
            Return Me.StoredType59
        End Get
        Set(ByVal value As String)
            Me.StoredType59 = value
        End Set
    End Property
    Public Property Types60 As String
        Get
            Return Me.StoredType60
        End Get
        Set(ByVal value As String)
            Me.StoredType60 = value
        End Set
    End Property
    Public Property Types61 As String
        Get
            Return Me.StoredType61
        End Get
        Set(ByVal value As String)
            Me.StoredType61 = value
        End Set
    End Property
    Public Property Types62 As String
        Get
            Return Me.StoredType62
        End Get
        Set(ByVal value As String)
            Me.StoredType62 = value
        End Set
    End Property
    Public Property Types63 As String
        Get
            Return Me.StoredType63
        End Get
        Set(ByVal value As String)
            Me.StoredType63 = value
        End Set
    End Property
    Public Property Types64 As String
        Get
            Return Me.StoredType64
        End Get
        Set(ByVal value As String)
            Me.StoredType64 = value
        End Set
    End Property
    Public Property Types65 As String
        Get
            Return Me.StoredType65
        End Get
        Set(ByVal value As String)
            Me.StoredType65 = value
        End Set
    End Property
    Public Property Types66 As String
        Get
            Return Me.StoredType66
        End Get
        Set(ByVal value As String)
            Me.StoredType66 = value
        End Set
    End Property
    Public Property Types67 As String
        Get
            Return Me.StoredType67
        End Get
        Set(ByVal value As String)
            Me.StoredType67 = value
        End Set
    End Property
    Public Property Types68 As String
        Get
            Return Me.StoredType68
        End Get
        Set(ByVal value As String)
            Me.StoredType68 = value
        End Set
    End Property
    Public Property Types69 As String
        Get
            Return Me.StoredType69
        End Get
        Set(ByVal value As String)
            Me.StoredType69 = value
        End Set
    End Property
    Public Property Types70 As String
        Get
            Return Me.StoredType70
        End Get
        Set(ByVal value As String)
            Me.StoredType70 = value
        End Set
    End Property
    Public Property Types71 As String
        Get
            Return Me.StoredType71
        End Get
        Set(ByVal value As String)
            Me.StoredType71 = value
        End Set
    End Property
    Public Property Types72 As String
        Get
            Return Me.StoredType72
        End Get
        Set(ByVal value As String)
            Me.StoredType72 = value
        End Set
    End Property
    Public Property Types73 As String
        Get
            Return Me.StoredType73
        End Get
        Set(ByVal value As String)
            Me.StoredType73 = value
        End Set
    End Property
    Public Property Types74 As String
        Get
            Return Me.StoredType74
        End Get
        Set(ByVal value As String)
            Me.StoredType74 = value
        End Set
    End Property
    Public Property Types75 As String
        Get
            Return Me.StoredType75
        End Get
        Set(ByVal value As String)
            Me.StoredType75 = value
        End Set
    End Property
    Public Property Types76 As String
        Get
            Return Me.StoredType76
        End Get
        Set(ByVal value As String)
            Me.StoredType76 = value
        End Set
    End Property
    Public Property Types77 As String
        Get
            Return Me.StoredType77
        End Get
        Set(ByVal value As String)
            Me.StoredType77 = value
        End Set
    End Property
    Public Property Types78 As String
        Get
            Return Me.StoredType78
        End Get
        Set(ByVal value As String)
            Me.StoredType78 = value
        End Set
    End Property
    Public Property Types79 As String
        Get
            Return Me.StoredType79
        End Get
        Set(ByVal value As String)
            Me.StoredType79 = value
        End Set
    End Property
    Public Property Types80 As String
        Get
            Return Me.StoredType80
        End Get
        Set(ByVal value As String)
            Me.StoredType80 = value
        End Set
    End Property
    Public Property Types81 As String
        Get
            Return Me.StoredType81
        End Get
        Set(ByVal value As String)
            Me.StoredType81 = value
        End Set
    End Property
    Public Property Types82 As String
        Get
            Return Me.StoredType82
        End Get
        Set(ByVal value As String)
            Me.StoredType82 = value
        End Set
    End Property
    Public Property Types83 As String
        Get
            Return Me.StoredType83
        End Get
        Set(ByVal value As String)
            Me.StoredType83 = value
        End Set
    End Property
    Public Property Types84 As String
        Get
            Return Me.StoredType84
        End Get
        Set(ByVal value As String)
            Me.StoredType84 = value
        End Set
    End Property
    Public Property Types85 As String
        Get
            Return Me.StoredType85
        End Get
        Set(ByVal value As String)
            Me.StoredType85 = value
        End Set
    End Property
    Public Property Types86 As String
        Get
            Return Me.StoredType86
        End Get
        Set(ByVal value As String)
            Me.StoredType86 = value
        End Set
    End Property
    Public Property Types87 As String
        Get
            Return Me.StoredType87
        End Get
        Set(ByVal value As String)
            Me.StoredType87 = value
        End Set
    End Property
    Public Property Types88 As String
        Get
            Return Me.StoredType88
        End Get
        Set(ByVal value As String)
            Me.StoredType88 = value
        End Set
    End Property
    Public Property Types89 As String
        Get
            Return Me.StoredType89
        End Get
        Set(ByVal value As String)
            Me.StoredType89 = value
        End Set
    End Property
    Public Property Types90 As String
        Get
            Return Me.StoredType90
        End Get
        Set(ByVal value As String)
            Me.StoredType90 = value
        End Set
    End Property
    Public Property Types91 As String
        Get
            Return Me.StoredType91
        End Get
        Set(ByVal value As String)
            Me.StoredType91 = value
        End Set
    End Property
    Public Property Types92 As String
        Get
            Return Me.StoredType92
        End Get
        Set(ByVal value As String)
            Me.StoredType92 = value
        End Set
    End Property
    Public Property Types93 As String
        Get
            Return Me.StoredType93
        End Get
        Set(ByVal value As String)
            Me.StoredType93 = value
        End Set
    End Property
    Public Property Types94 As String
        Get
            Return Me.StoredType94
        End Get
        Set(ByVal value As String)
            Me.StoredType94 = value
        End Set
    End Property
    Public Property Types95 As String
        Get
            Return Me.StoredType95
        End Get
        Set(ByVal value As String)
            Me.StoredType95 = value
        End Set
    End Property
    Public Property Types96 As String
        Get
            Return Me.StoredType96
        End Get
        Set(ByVal value As String)
            Me.StoredType96 = value
        End Set
    End Property
    Public Property Types97 As String
        Get
            Return Me.StoredType97
        End Get
        Set(ByVal value As String)
            Me.StoredType97 = value
        End Set
    End Property
    Public Property Types98 As String
        Get
            Return Me.StoredType98
        End Get
        Set(ByVal value As String)
            Me.StoredType98 = value
        End Set
    End Property
    ''' <summary>
    ''' Types99 is the hundredth type property.
    ''' </summary>
    Public Property Types99 As String
        Get
            ' Returns StoredType99 unchanged.
            Return Me.StoredType99
        End Get
        Set(ByVal value As String)
            ' Overwrites StoredType99, replacing its old value with this one.
            Me.StoredType99 = value
        End Set
    End Property
    ''' <summary>
    ''' Last type slot, number 100, which makes 101 type properties in all.
    ''' </summary>
    Public Property Types100 As String
        Get
            ' Getter for type slot 100, the top of the type range. No Types101 follows.
            Return Me.StoredType100
        End Get
        Set(ByVal value As String)
            ' Writes only StoredType100, leaving the same slot in the other groups untouched.
            Me.StoredType100 = value
        End Set
    End Property


    ''' <summary>
    ''' Slot 0 of the remark group, backed by StoredRemarkData. Remarks are free text with no length
    ''' limit enforced here.
    ''' </summary>
    Public Property RemarkData As String
        Get
            ' Returns remark slot 0. Remark text can be any length, so a layout that prints it has
            ' to fit or cut it there, not here.
            Return Me.StoredRemarkData
        End Get
        Set(ByVal value As String)
            ' Stores the remark reference. Line breaks inside the text are kept as they are.
            Me.StoredRemarkData = value
        End Set
    End Property
    ''' <summary>
    ''' Each RemarkDataN reads and writes StoredRemarkDataN with the same N, for example
    ''' RemarkData60 uses StoredRemarkData60.
    ''' </summary>
    Public Property RemarkData1 As String
        Get
            ' RemarkData1 returns StoredRemarkData1, the second remark slot.
            Return Me.StoredRemarkData1
        End Get
        Set(ByVal value As String)
            ' Stores into StoredRemarkData1. An empty remark stays empty and is not turned into
            ' Nothing.
            Me.StoredRemarkData1 = value
        End Set
    End Property
    ''' <summary>
    ''' RemarkData2 pairs with StoredRemarkData2. As in every group, the index can only be chosen by
    ''' naming the property.
    ''' </summary>
    Public Property RemarkData2 As String
        Get
            Return Me.StoredRemarkData2
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData2 = value
        End Set
    End Property
    Public Property RemarkData3 As String
        Get
            Return Me.StoredRemarkData3
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData3 = value
        End Set
    End Property
    Public Property RemarkData4 As String
        Get
            Return Me.StoredRemarkData4
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData4 = value
        End Set
    End Property
    Public Property RemarkData5 As String
        Get
            Return Me.StoredRemarkData5
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData5 = value
        End Set
    End Property
    Public Property RemarkData6 As String
        Get
            Return Me.StoredRemarkData6
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData6 = value
        End Set
    End Property
    Public Property RemarkData7 As String
        Get
            Return Me.StoredRemarkData7
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData7 = value
        End Set
    End Property
    Public Property RemarkData8 As String
        Get
            Return Me.StoredRemarkData8
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData8 = value
        End Set
    End Property
    Public Property RemarkData9 As String
        Get
            Return Me.StoredRemarkData9
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData9 = value
        End Set
    End Property
    ''' <summary>
    ''' RemarkData10 is the eleventh remark slot, counting the unsuffixed slot 0.
    ''' </summary>
    Public Property RemarkData10 As String
        Get
            Return Me.StoredRemarkData10
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData10 = value
        End Set
    End Property
    Public Property RemarkData11 As String
        Get
            Return Me.StoredRemarkData11
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData11 = value
        End Set
    End Property
    Public Property RemarkData12 As String
        Get
            Return Me.StoredRemarkData12
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData12 = value
        End Set
    End Property
    Public Property RemarkData13 As String
        Get
            Return Me.StoredRemarkData13
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData13 = value
        End Set
    End Property
    Public Property RemarkData14 As String
        Get
            Return Me.StoredRemarkData14
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData14 = value
        End Set
    End Property
    Public Property RemarkData15 As String
        Get
            Return Me.StoredRemarkData15
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData15 = value
        End Set
    End Property
    Public Property RemarkData16 As String
        Get
            Return Me.StoredRemarkData16
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData16 = value
        End Set
    End Property
    Public Property RemarkData17 As String
        Get
            Return Me.StoredRemarkData17
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData17 = value
        End Set
    End Property
    Public Property RemarkData18 As String
        Get
            Return Me.StoredRemarkData18
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData18 = value
        End Set
    End Property
    Public Property RemarkData19 As String
        Get
            Return Me.StoredRemarkData19
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData19 = value
        End Set
    End Property
    Public Property RemarkData20 As String
        Get
            Return Me.StoredRemarkData20
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData20 = value
        End Set
    End Property
    Public Property RemarkData21 As String
        Get
            Return Me.StoredRemarkData21
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData21 = value
        End Set
    End Property
    Public Property RemarkData22 As String
        Get
            Return Me.StoredRemarkData22
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData22 = value
        End Set
    End Property
    Public Property RemarkData23 As String
        Get
            Return Me.StoredRemarkData23
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData23 = value
        End Set
    End Property
    Public Property RemarkData24 As String
        Get
            Return Me.StoredRemarkData24
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData24 = value
        End Set
    End Property
    Public Property RemarkData25 As String
        Get
            Return Me.StoredRemarkData25
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData25 = value
        End Set
    End Property
    Public Property RemarkData26 As String
        Get
            Return Me.StoredRemarkData26
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData26 = value
        End Set
    End Property
    Public Property RemarkData27 As String
        Get
            Return Me.StoredRemarkData27
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData27 = value
        End Set
    End Property
    Public Property RemarkData28 As String
        Get
            Return Me.StoredRemarkData28
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData28 = value
        End Set
    End Property
    Public Property RemarkData29 As String
        Get
            Return Me.StoredRemarkData29
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData29 = value
        End Set
    End Property
    Public Property RemarkData30 As String
        Get
            Return Me.StoredRemarkData30
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData30 = value
        End Set
    End Property
    Public Property RemarkData31 As String
        Get
            Return Me.StoredRemarkData31
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData31 = value
        End Set
    End Property
    Public Property RemarkData32 As String
        Get
            Return Me.StoredRemarkData32
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData32 = value
        End Set
    End Property
    Public Property RemarkData33 As String
        Get
            Return Me.StoredRemarkData33
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData33 = value
        End Set
    End Property
    Public Property RemarkData34 As String
        Get
            Return Me.StoredRemarkData34
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData34 = value
        End Set
    End Property
    Public Property RemarkData35 As String
        Get
            Return Me.StoredRemarkData35
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData35 = value
        End Set
    End Property
    Public Property RemarkData36 As String
        Get
            Return Me.StoredRemarkData36
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData36 = value
        End Set
    End Property
    Public Property RemarkData37 As String
        Get
            Return Me.StoredRemarkData37
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData37 = value
        End Set
    End Property
    Public Property RemarkData38 As String
        Get
            Return Me.StoredRemarkData38
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData38 = value
        End Set
    End Property
    Public Property RemarkData39 As String
        Get
            Return Me.StoredRemarkData39
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData39 = value
        End Set
    End Property
    Public Property RemarkData40 As String
        Get
            Return Me.StoredRemarkData40
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData40 = value
        End Set
    End Property
    Public Property RemarkData41 As String
        Get
            Return Me.StoredRemarkData41
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData41 = value
        End Set
    End Property
    Public Property RemarkData42 As String
        Get
            Return Me.StoredRemarkData42
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData42 = value
        End Set
    End Property
    Public Property RemarkData43 As String
        Get
            Return Me.StoredRemarkData43
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData43 = value
        End Set
    End Property
    Public Property RemarkData44 As String
        Get
            Return Me.StoredRemarkData44
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData44 = value
        End Set
    End Property
    Public Property RemarkData45 As String
        Get
            Return Me.StoredRemarkData45
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData45 = value
        End Set
    End Property
    Public Property RemarkData46 As String
        Get
            Return Me.StoredRemarkData46
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData46 = value
        End Set
    End Property
    Public Property RemarkData47 As String
        Get
            Return Me.StoredRemarkData47
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData47 = value
        End Set
    End Property
    Public Property RemarkData48 As String
        Get
            Return Me.StoredRemarkData48
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData48 = value
        End Set
    End Property
    Public Property RemarkData49 As String
        Get
            Return Me.StoredRemarkData49
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData49 = value
        End Set
    End Property
    ''' <summary>
    ''' RemarkData50 is the 51st remark property and reads StoredRemarkData50.
    ''' </summary>
    Public Property RemarkData50 As String
        Get
            ' Returns StoredRemarkData50 with no default applied when it is Nothing.
            Return Me.StoredRemarkData50
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData50 = value
        End Set
    End Property
    Public Property RemarkData51 As String
        Get
            Return Me.StoredRemarkData51
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData51 = value
        End Set
    End Property
    Public Property RemarkData52 As String
        Get
            Return Me.StoredRemarkData52
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData52 = value
        End Set
    End Property
    Public Property RemarkData53 As String
        Get
            Return Me.StoredRemarkData53
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData53 = value
        End Set
    End Property
    Public Property RemarkData54 As String
        Get
            Return Me.StoredRemarkData54
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData54 = value
        End Set
    End Property
    Public Property RemarkData55 As String
        Get
            Return Me.StoredRemarkData55
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData55 = value
        End Set
    End Property
    Public Property RemarkData56 As String
        Get
            Return Me.StoredRemarkData56
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData56 = value
        End Set
    End Property
    Public Property RemarkData57 As String
        Get
            Return Me.StoredRemarkData57
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData57 = value
        End Set
    End Property
    Public Property RemarkData58 As String
        Get
            Return Me.StoredRemarkData58
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData58 = value
        End Set
    End Property
    Public Property RemarkData59 As String
        Get
            Return Me.StoredRemarkData59
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData59 = value
        End Set
    End Property
    Public Property RemarkData60 As String
        Get
            Return Me.StoredRemarkData60
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData60 = value
        End Set
    End Property
    Public Property RemarkData61 As String
        Get
            Return Me.StoredRemarkData61
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData61 = value
        End Set
    End Property
    Public Property RemarkData62 As String
        Get
            Return Me.StoredRemarkData62
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData62 = value
        End Set
    End Property
    Public Property RemarkData63 As String
        Get
            Return Me.StoredRemarkData63
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData63 = value
        End Set
    End Property
    Public Property RemarkData64 As String
        Get
            Return Me.StoredRemarkData64
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData64 = value
        End Set
    End Property
    Public Property RemarkData65 As String
        Get
            Return Me.StoredRemarkData65
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData65 = value
        End Set
    End Property
    Public Property RemarkData66 As String
        Get
            Return Me.StoredRemarkData66
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData66 = value
        End Set
    End Property
    Public Property RemarkData67 As String
        Get
            Return Me.StoredRemarkData67
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData67 = value
        End Set
    End Property
    Public Property RemarkData68 As String
        Get
            Return Me.StoredRemarkData68
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData68 = value
        End Set
    End Property
    Public Property RemarkData69 As String
        Get
            Return Me.StoredRemarkData69
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData69 = value
        End Set
    End Property
    Public Property RemarkData70 As String
        Get
            Return Me.StoredRemarkData70
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData70 = value
        End Set
    End Property
    Public Property RemarkData71 As String
        Get
            Return Me.StoredRemarkData71
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData71 = value
        End Set
    End Property
    Public Property RemarkData72 As String
        Get
            Return Me.StoredRemarkData72
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData72 = value
        End Set
    End Property
    Public Property RemarkData73 As String
        Get
            Return Me.StoredRemarkData73
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData73 = value
        End Set
    End Property
    Public Property RemarkData74 As String
        Get
            Return Me.StoredRemarkData74
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData74 = value
        End Set
    End Property
    Public Property RemarkData75 As String
        Get
            Return Me.StoredRemarkData75
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData75 = value
        End Set
    End Property
    Public Property RemarkData76 As String
        Get
            Return Me.StoredRemarkData76
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData76 = value
        End Set
    End Property
    Public Property RemarkData77 As String
        Get
            Return Me.StoredRemarkData77
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData77 = value
        End Set
    End Property
    Public Property RemarkData78 As String
        Get
            Return Me.StoredRemarkData78
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData78 = value
        End Set
    End Property
    Public Property RemarkData79 As String
        Get
            Return Me.StoredRemarkData79
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData79 = value
        End Set
    End Property
    Public Property RemarkData80 As String
        Get
            Return Me.StoredRemarkData80
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData80 = value
        End Set
    End Property
    Public Property RemarkData81 As String
        Get
            Return Me.StoredRemarkData81
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData81 = value
        End Set
    End Property
    Public Property RemarkData82 As String
        Get
            Return Me.StoredRemarkData82
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData82 = value
        End Set
    End Property
    Public Property RemarkData83 As String
        Get
            Return Me.StoredRemarkData83
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData83 = value
        End Set
    End Property
    Public Property RemarkData84 As String
        Get
            Return Me.StoredRemarkData84
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData84 = value
        End Set
    End Property
    Public Property RemarkData85 As String
        Get
            Return Me.StoredRemarkData85
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData85 = value
        End Set
    End Property
    Public Property RemarkData86 As String
        Get
            Return Me.StoredRemarkData86
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData86 = value
        End Set
    End Property
    Public Property RemarkData87 As String
        Get
            Return Me.StoredRemarkData87
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData87 = value
        End Set
    End Property
    Public Property RemarkData88 As String
        Get
            Return Me.StoredRemarkData88
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData88 = value
        End Set
    End Property
    Public Property RemarkData89 As String
        Get
            Return Me.StoredRemarkData89
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData89 = value
        End Set
    End Property
    Public Property RemarkData90 As String
        Get
            Return Me.StoredRemarkData90
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData90 = value
        End Set
    End Property
    Public Property RemarkData91 As String
        Get
            Return Me.StoredRemarkData91
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData91 = value
        End Set
    End Property
    Public Property RemarkData92 As String
        Get
            Return Me.StoredRemarkData92
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData92 = value
        End Set
    End Property
    Public Property RemarkData93 As String
        Get
            Return Me.StoredRemarkData93
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData93 = value
        End Set
    End Property
    Public Property RemarkData94 As String
        Get
            Return Me.StoredRemarkData94
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData94 = value
        End Set
    End Property
    Public Property RemarkData95 As String
        Get
            Return Me.StoredRemarkData95
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData95 = value
        End Set
    End Property
    Public Property RemarkData96 As String
        Get
            Return Me.StoredRemarkData96
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData96 = value
        End Set
    End Property
    Public Property RemarkData97 As String
        Get
            Return Me.StoredRemarkData97
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData97 = value
        End Set
    End Property
    Public Property RemarkData98 As String
        Get
            Return Me.StoredRemarkData98
        End Get
        Set(ByVal value As String)
            Me.StoredRemarkData98 = value
        End Set
    End Property
    ''' <summary>
    ''' RemarkData99 is the hundredth remark property.
    ''' </summary>
    Public Property RemarkData99 As String
        Get
            ' Returns StoredRemarkData99 unchanged.
            Return Me.StoredRemarkData99
        End Get
        Set(ByVal value As String)
            ' Overwrites StoredRemarkData99, and the prior remark in this slot is gone.
            Me.StoredRemarkData99 = value
        End Set
    End Property
    ''' <summary>
    ''' Last remark slot. Reusing one instance for another student means resetting 505 slot
    ''' properties plus the 5 header strings and Pix, 511 in all. A new instance starts with every
    ''' one of them at Nothing.
    ''' </summary>
    Public Property RemarkData100 As String
        Get
            ' Getter for remark slot 100, the final slot of the final group. The five groups
            ' together hold 5 × 101 = 505 slots.
            Return Me.StoredRemarkData100
        End Get
        Set(ByVal value As String)
            ' Writes StoredRemarkData100 and nothing else. Like every setter in the class, it
            ' leaves all other fields as they were.
            Me.StoredRemarkData100 = value
        End Set
    End Property
End Class
