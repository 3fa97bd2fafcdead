Partial Public Class mainForm
    ''' <summary>
    ''' Columns of the printable ASCII characters, space to ~, six columns of eight rows each;
    ''' bit 0 is the top row.
    ''' </summary>
    Private Shared ReadOnly Arial8x6 As Byte()() = {
        New Byte() {&H0, &H0, &H0, &H0, &H0, &H0}, ' space
        New Byte() {&H0, &H0, &H0, &H5F, &H0, &H0}, ' !
        New Byte() {&H0, &H0, &H3, &H0, &H3, &H0}, ' "
        New Byte() {&H0, &H14, &H3E, &H14, &H3E, &H14}, ' #
        New Byte() {&H0, &H24, &H2A, &H7F, &H2A, &H12}, ' $
        New Byte() {&H0, &H23, &H13, &H8, &H64, &H62}, ' %
        New Byte() {&H0, &H36, &H49, &H51, &H21, &H50}, ' &
        New Byte() {&H0, &H0, &H2, &H1, &H0, &H0}, ' '
        New Byte() {&H0, &H0, &H0, &H1C, &H22, &H41}, ' (
        New Byte() {&H0, &H41, &H22, &H1C, &H0, &H0}, ' )
        New Byte() {&H0, &H14, &H8, &H3E, &H8, &H14}, ' *
        New Byte() {&H0, &H8, &H8, &H3E, &H8, &H8}, ' +
        New Byte() {&H0, &H0, &H80, &H60, &H0, &H0}, ' ,
        New Byte() {&H0, &H8, &H8, &H8, &H8, &H8}, ' -
        New Byte() {&H0, &H0, &H0, &H60, &H0, &H0}, ' .
        New Byte() {&H0, &H0, &HC0, &H30, &HC, &H3}, ' /
        New Byte() {&H0, &H3E, &H51, &H49, &H45, &H3E}, ' 0
        New Byte() {&H0, &H0, &H2, &H7F, &H0, &H0}, ' 1
        New Byte() {&H0, &H42, &H61, &H51, &H49, &H46}, ' 2
        New Byte() {&H0, &H22, &H41, &H49, &H49, &H36}, ' 3
        New Byte() {&H0, &H10, &H1C, &H53, &H7F, &H50}, ' 4
        New Byte() {&H0, &H27, &H45, &H45, &H45, &H39}, ' 5
        New Byte() {&H0, &H3C, &H4A, &H49, &H49, &H30}, ' 6
        New Byte() {&H0, &H3, &H1, &H61, &H19, &H7}, ' 7
        New Byte() {&H0, &H36, &H49, &H49, &H49, &H36}, ' 8
        New Byte() {&H0, &H6, &H49, &H49, &H29, &H1E}, ' 9
        New Byte() {&H0, &H0, &H0, &H66, &H0, &H0}, ' :
        New Byte() {&H0, &H0, &H80, &H66, &H0, &H0}, ' ;
        New Byte() {&H8, &H8, &H14, &H14, &H22, &H22}, ' <
        New Byte() {&H0, &H14, &H14, &H14, &H14, &H14}, ' =
        New Byte() {&H22, &H22, &H14, &H14, &H8, &H8}, ' >
        New Byte() {&H0, &H2, &H1, &H51, &H9, &H6}, ' ?
        New Byte() {&H0, &H3E, &H41, &H5D, &H5D, &HE}, ' @
        New Byte() {&H0, &H7C, &H12, &H11, &H12, &H7C}, ' A
        New Byte() {&H0, &H7F, &H49, &H49, &H49, &H36}, ' B
        New Byte() {&H0, &H3E, &H41, &H41, &H41, &H22}, ' C
        New Byte() {&H0, &H7F, &H41, &H41, &H22, &H1C}, ' D
        New Byte() {&H0, &H7F, &H49, &H49, &H49, &H41}, ' E
        New Byte() {&H0, &H7F, &H9, &H9, &H9, &H1}, ' F
        New Byte() {&H0, &H3E, &H41, &H41, &H49, &H7A}, ' G
        New Byte() {&H0, &H7F, &H8, &H8, &H8, &H7F}, ' H
        New Byte() {&H0, &H41, &H41, &H7F, &H41, &H41}, ' I
        New Byte() {&H0, &H30, &H40, &H41, &H41, &H3F}, ' J
        New Byte() {&H0, &H7F, &H8, &H14, &H22, &H41}, ' K
        New Byte() {&H0, &H7F, &H40, &H40, &H40, &H40}, ' L
        New Byte() {&H0, &H7F, &H2, &HC, &H2, &H7F}, ' M
        New Byte() {&H0, &H7F, &H6, &H8, &H30, &H7F}, ' N
        New Byte() {&H0, &H3E, &H41, &H41, &H41, &H3E}, ' O
        New Byte() {&H0, &H7F, &H9, &H9, &H9, &H6}, ' P
        New Byte() {&H0, &H3E, &H41, &H41, &HC1, &HBE}, ' Q
        New Byte() {&H0, &H7F, &H9, &H19, &H29, &H46}, ' R
        New Byte() {&H0, &H26, &H49, &H49, &H49, &H32}, ' S
        New Byte() {&H0, &H1, &H1, &H7F, &H1, &H1}, ' T
        New Byte() {&H0, &H3F, &H40, &H40, &H40, &H3F}, ' U
        New Byte() {&H0, &H7, &H18, &H60, &H18, &H7}, ' V
        New Byte() {&H0, &H7F, &H20, &H18, &H20, &H7F}, ' W
        New Byte() {&H0, &H63, &H14, &H8, &H14, &H63}, ' X
        New Byte() {&H0, &H3, &H4, &H78, &H4, &H3}, ' Y
        New Byte() {&H0, &H61, &H51, &H49, &H45, &H43}, ' Z
        New Byte() {&H0, &H0, &H0, &H7F, &H41, &H41}, ' [
        New Byte() {&H0, &H0, &H3, &HC, &H30, &HC0}, ' \
        New Byte() {&H0, &H41, &H41, &H7F, &H0, &H0}, ' ]
        New Byte() {&H0, &H4, &H2, &H1, &H2, &H4}, ' ^
        New Byte() {&H40, &H40, &H40, &H40, &H40, &H40}, ' _
        New Byte() {&H0, &H0, &H0, &H1, &H2, &H0}, ' `
        New Byte() {&H0, &H38, &H44, &H44, &H24, &H7C}, ' a
        New Byte() {&H0, &H7F, &H44, &H44, &H44, &H38}, ' b
        New Byte() {&H0, &H38, &H44, &H44, &H44, &H44}, ' c
        New Byte() {&H0, &H38, &H44, &H44, &H44, &H7F}, ' d
        New Byte() {&H0, &H38, &H54, &H54, &H54, &H18}, ' e
        New Byte() {&H0, &H4, &H7E, &H5, &H5, &H1}, ' f
        New Byte() {&H0, &H18, &HA4, &HA4, &HA4, &H7C}, ' g
        New Byte() {&H0, &H7F, &H4, &H4, &H4, &H78}, ' h
        New Byte() {&H0, &H0, &H44, &H7D, &H40, &H0}, ' i
        New Byte() {&H0, &H80, &H84, &H84, &H7D, &H0}, ' j
        New Byte() {&H0, &H7F, &H10, &H28, &H44, &H0}, ' k
        New Byte() {&H0, &H0, &H41, &H7F, &H40, &H0}, ' l
        New Byte() {&H0, &H7C, &H4, &H38, &H4, &H78}, ' m
        New Byte() {&H0, &H7C, &H8, &H4, &H4, &H78}, ' n
        New Byte() {&H0, &H38, &H44, &H44, &H44, &H38}, ' o
        New Byte() {&H0, &HFC, &H44, &H44, &H44, &H38}, ' p
        New Byte() {&H0, &H38, &H44, &H44, &H44, &HFC}, ' q
        New Byte() {&H0, &H7C, &H8, &H4, &H4, &H0}, ' r
        New Byte() {&H0, &H48, &H54, &H54, &H54, &H24}, ' s
        New Byte() {&H0, &H4, &H4, &H3F, &H44, &H44}, ' t
        New Byte() {&H0, &H3C, &H40, &H40, &H20, &H7C}, ' u
        New Byte() {&H0, &H4, &H1C, &H60, &H1C, &H4}, ' v
        New Byte() {&H0, &H3C, &H40, &H38, &H40, &H3C}, ' w
        New Byte() {&H0, &H44, &H28, &H10, &H28, &H44}, ' x
        New Byte() {&H0, &H1C, &HA0, &HA0, &HA0, &H7C}, ' y
        New Byte() {&H0, &H44, &H64, &H54, &H4C, &H44}, ' z
        New Byte() {&H0, &H0, &H0, &H8, &H36, &H41}, ' {
        New Byte() {&H0, &H0, &H0, &H7F, &H0, &H0}, ' |
        New Byte() {&H0, &H41, &H36, &H8, &H0, &H0}, ' }
        New Byte() {&H0, &H2, &H1, &H2, &H4, &H2} ' ~
    }

    ''' <summary>
    ''' Columns of the printable ASCII characters, space to ~, sixteen rows each and as many
    ''' columns as the character needs (at most 18); bit 0 is the top row, bits 8 to 15 the
    ''' lower eight rows.
    ''' </summary>
    Private Shared ReadOnly Tahoma16x18 As Integer()() = {
        New Integer() {&H0, &H0, &H0, &H0}, ' space
        New Integer() {&HBFC, &HBFC, &H0}, ' !
        New Integer() {&H1C, &H1C, &H0, &H1C, &H1C, &H0}, ' "
        New Integer() {&H120, &H7F8, &H7F8, &H120, &H7F8, &H7F8, &H120, &H0}, ' #
        New Integer() {&H470, &HCF8, &H8C8, &H1FFC, &H988, &HF98, &H710, &H0}, ' $
        New Integer() {&H818, &HE3C, &H718, &H1C0, &HE0, &H638, &HF1C, &H604, &H0}, ' %
        New Integer() {&H700, &HFB8, &H8FC, &H8E4, &HDBC, &H718, &HF00, &H980, &H0}, ' &
        New Integer() {&H3C, &H3C, &H0}, ' '
        New Integer() {&H1E0, &H7F8, &HE1C, &H1806, &H1002, &H0}, ' (
        New Integer() {&H1002, &H1806, &HE1C, &H7F8, &H1E0, &H0}, ' )
        New Integer() {&H80, &H2A0, &H3E0, &H1C0, &H3E0, &H2A0, &H80, &H0}, ' *
        New Integer() {&H80, &H80, &H80, &H7F0, &H7F0, &H80, &H80, &H80, &H0}, ' +
        New Integer() {&H4C00, &H7C00, &H3C00, &H0}, ' ,
        New Integer() {&H80, &H80, &H80, &H80, &H80, &H80, &H80, &H80, &H0}, ' -
        New Integer() {&H800, &H1C00, &H1C00, &H800, &H0}, ' .
        New Integer() {&H800, &HE00, &H700, &H1C0, &HE0, &H38, &H1C, &H4, &H0}, ' /
        New Integer() {&H1E0, &H3F0, &H618, &HC0C, &HC0C, &H618, &H3F0, &H1E0, &H0}, ' 0
        New Integer() {&H810, &H818, &HFFC, &HFFC, &H800, &H800, &H0}, ' 1
        New Integer() {&H810, &HC18, &HE0C, &HB04, &H984, &H8CC, &H878, &H830, &H0}, ' 2
        New Integer() {&H408, &HC0C, &H804, &H844, &H844, &HCEC, &H7B8, &H310, &H0}, ' 3
        New Integer() {&H180, &H1C0, &H160, &H130, &H118, &HFFC, &HFFC, &H100, &H0}, ' 4
        New Integer() {&H27C, &H67C, &HC44, &H824, &H824, &HC64, &H7C4, &H380, &H0}, ' 5
        New Integer() {&H3F0, &H7F8, &HC8C, &H844, &H844, &HCCC, &H798, &H300, &H0}, ' 6
        New Integer() {&H4, &H4, &H4, &HF04, &HFC4, &HE4, &H3C, &H1C, &H0}, ' 7
        New Integer() {&H310, &H7B8, &HCEC, &H844, &H844, &HCEC, &H7B8, &H310, &H0}, ' 8
        New Integer() {&H30, &H678, &HCCC, &H884, &H884, &HC4C, &H7F8, &H3F0, &H0}, ' 9
        New Integer() {&H840, &H1CE0, &H1CE0, &H840, &H0}, ' :
        New Integer() {&H40, &H4CE0, &H7CE0, &H3C40, &H0}, ' ;
        New Integer() {&HC0, &H1E0, &H330, &H618, &HC0C, &H804, &H0}, ' <
        New Integer() {&H240, &H240, &H240, &H240, &H240, &H240, &H240, &H240, &H0}, ' =
        New Integer() {&H804, &HC0C, &H618, &H330, &H1E0, &HC0, &H0}, ' >
        New Integer() {&H18, &H1C, &HD04, &HD84, &HC4, &H7C, &H38, &H0}, ' ?
        New Integer() {&H3F0, &H7F8, &HC0C, &H8C4, &H9E4, &H92C, &HDF8, &H4F0, &H0}, ' @
        New Integer() {&HFE0, &HFF0, &H118, &H10C, &H10C, &H118, &HFF0, &HFE0, &H0}, ' A
        New Integer() {&HFFC, &HFFC, &H844, &H844, &H844, &HCEC, &H7B8, &H310, &H0}, ' B
        New Integer() {&H3F0, &H7F8, &HC0C, &H804, &H804, &H804, &HC0C, &H618, &H0}, ' C
        New Integer() {&HFFC, &HFFC, &H804, &H804, &H804, &HC0C, &H7F8, &H3F0, &H0}, ' D
        New Integer() {&HFFC, &HFFC, &H844, &H844, &H844, &H844, &H804, &H0}, ' E
        New Integer() {&HFFC, &HFFC, &H44, &H44, &H44, &H44, &H4, &H4, &H0}, ' F
        New Integer() {&H3F0, &H7F8, &HC0C, &H804, &H804, &H884, &HF8C, &H788, &H0}, ' G
        New Integer() {&HFFC, &HFFC, &H40, &H40, &H40, &H40, &HFFC, &HFFC, &H0}, ' H
        New Integer() {&H804, &H804, &HFFC, &HFFC, &H804, &H804, &H0}, ' I
        New Integer() {&H600, &HC00, &H804, &HC04, &H7FC, &H3FC, &H0}, ' J
        New Integer() {&HFFC, &HFFC, &HC0, &H1E0, &H330, &H618, &HC0C, &H804, &H0}, ' K
        New Integer() {&HFFC, &HFFC, &H800, &H800, &H800, &H800, &H800, &H0}, ' L
        New Integer() {&HFFC, &HFFC, &H18, &HF0, &HF0, &H18, &HFFC, &HFFC, &H0}, ' M
        New Integer() {&HFFC, &HFFC, &H38, &HF0, &H1C0, &H700, &HFFC, &HFFC, &H0}, ' N
        New Integer() {&H3F0, &H7F8, &HC0C, &H804, &H804, &HC0C, &H7F8, &H3F0, &H0}, ' O
        New Integer() {&HFFC, &HFFC, &H44, &H44, &H44, &H44, &H7C, &H38, &H0}, ' P
        New Integer() {&H3F0, &H7F8, &HC0C, &H904, &HB04, &HE0C, &H7F8, &HBF0, &H0}, ' Q
        New Integer() {&HFFC, &HFFC, &HC4, &HC4, &H1C4, &H344, &HE7C, &HC38, &H0}, ' R
        New Integer() {&H438, &HC7C, &H844, &H844, &H844, &H844, &HFCC, &H788, &H0}, ' S
        New Integer() {&H4, &H4, &H4, &HFFC, &HFFC, &H4, &H4, &H4, &H0}, ' T
        New Integer() {&H3FC, &H7FC, &HC00, &H800, &H800, &HC00, &H7FC, &H3FC, &H0}, ' U
        New Integer() {&H1C, &HFC, &H3E0, &HF00, &HF00, &H3E0, &HFC, &H1C, &H0}, ' V
        New Integer() {&HFFC, &HFFC, &H600, &H3C0, &H3C0, &H600, &HFFC, &HFFC, &H0}, ' W
        New Integer() {&HC0C, &HE1C, &H330, &H1E0, &H1E0, &H330, &HE1C, &HC0C, &H0}, ' X
        New Integer() {&HC, &H1C, &H30, &HFE0, &HFE0, &H30, &H1C, &HC, &H0}, ' Y
        New Integer() {&HE04, &HF04, &H984, &H8C4, &H864, &H83C, &H81C, &H0}, ' Z
        New Integer() {&H1FFE, &H1FFE, &H1002, &H1002, &H1002, &H0}, ' [
        New Integer() {&H4, &H1C, &H38, &HE0, &H1C0, &H700, &HE00, &H800, &H0}, ' \
        New Integer() {&H1002, &H1002, &H1002, &H1FFE, &H1FFE, &H0}, ' ]
        New Integer() {&H30, &H18, &HC, &HC, &H18, &H30, &H0}, ' ^
        New Integer() {&H1000, &H1000, &H1000, &H1000, &H1000, &H1000, &H1000, &H1000, &H0}, ' _
        New Integer() {&H2, &H6, &HC, &H8, &H0}, ' `
        New Integer() {&H600, &HF40, &H960, &H920, &H920, &H520, &HFE0, &HFC0, &H0}, ' a
        New Integer() {&HFFC, &HFFC, &H440, &H820, &H820, &HC60, &H7C0, &H380, &H0}, ' b
        New Integer() {&H380, &H7C0, &HC60, &H820, &H820, &H820, &HC60, &H440, &H0}, ' c
        New Integer() {&H380, &H7C0, &HC60, &H820, &H820, &H440, &HFFC, &HFFC, &H0}, ' d
        New Integer() {&H380, &H7C0, &HD60, &H920, &H920, &H960, &HDC0, &H580, &H0}, ' e
        New Integer() {&H80, &H80, &HFF8, &HFFC, &H84, &H84, &H1C, &H18, &H0}, ' f
        New Integer() {&H35C0, &H7FE0, &H4A20, &H4A20, &H4A20, &H4BE0, &H79C0, &H3060, &H0}, ' g
        New Integer() {&HFFC, &HFFC, &H40, &H20, &H20, &H60, &HFC0, &HF80, &H0}, ' h
        New Integer() {&H800, &H820, &HFEC, &HFEC, &H800, &H800, &H0}, ' i
        New Integer() {&H3800, &H7800, &H4000, &H4020, &H4020, &H7FEC, &H3FEC, &H0}, ' j
        New Integer() {&HFFC, &HFFC, &H180, &H3C0, &H660, &HC20, &H800, &H0}, ' k
        New Integer() {&H800, &H804, &HFFC, &HFFC, &H800, &H800, &H0}, ' l
        New Integer() {&HFE0, &HFC0, &H20, &HFE0, &HFC0, &H20, &HFE0, &HFC0, &H0}, ' m
        New Integer() {&HFE0, &HFE0, &H40, &H20, &H20, &H60, &HFC0, &HF80, &H0}, ' n
        New Integer() {&H380, &H7C0, &HC60, &H820, &H820, &HC60, &H7C0, &H380, &H0}, ' o
        New Integer() {&H7FE0, &H7FE0, &H440, &H820, &H820, &HC60, &H7C0, &H380, &H0}, ' p
        New Integer() {&H380, &H7C0, &HC60, &H820, &H820, &H440, &H7FE0, &H7FE0, &H0}, ' q
        New Integer() {&H20, &HFE0, &HFC0, &H60, &H20, &H20, &H60, &H40, &H0}, ' r
        New Integer() {&H4C0, &HDE0, &H920, &H920, &H920, &H920, &HF60, &H640, &H0}, ' s
        New Integer() {&H20, &H20, &H7F8, &HFF8, &H820, &H820, &HC00, &H400, &H0}, ' t
        New Integer() {&H3E0, &H7E0, &HC00, &H800, &H800, &H400, &HFE0, &HFE0, &H0}, ' u
        New Integer() {&H60, &H1E0, &H780, &HE00, &HE00, &H780, &H1E0, &H60, &H0}, ' v
        New Integer() {&H7E0, &HFE0, &HC00, &H780, &H780, &HC00, &HFE0, &H7E0, &H0}, ' w
        New Integer() {&H820, &HC60, &H6C0, &H380, &H380, &H6C0, &HC60, &H820, &H0}, ' x
        New Integer() {&H23E0, &H67E0, &H4C00, &H4800, &H4800, &H6400, &H3FE0, &H1FE0, &H0}, ' y
        New Integer() {&HC20, &HE20, &HB20, &H9A0, &H8E0, &H860, &H0}, ' z
        New Integer() {&HC0, &HFFC, &H1F3E, &H1002, &H1002, &H0}, ' {
        New Integer() {&HFFC, &HFFC, &H0}, ' |
        New Integer() {&H1002, &H1002, &H1F3E, &HFFC, &HC0, &H0}, ' }
        New Integer() {&H18, &H1C, &H4, &HC, &H18, &H10, &H1C, &HC, &H0} ' ~
    }


    ''' <summary>
    ''' Glyph columns of the small 8 x 6 logo font: one byte a column, bit 0 the top row, ended
    ''' by 170. A character outside the table adds no column.
    ''' </summary>
    Private Sub Font_Arial8x6(ByVal c As Char, ByRef data As List(Of Byte))
        ' Because data is passed ByRef, a caller may hand in Nothing and get back a new list; a
        ' list that already exists is appended to instead, so calling this once per character of a
        ' string builds all of its glyphs in one list.
        If data Is Nothing Then data = New List(Of Byte)
        ' AscW gives the character's code, and subtracting 32 turns the printable range 32 to 126
        ' into a row index from 0 to 94. For example, 'A' is 65, so it reads row 33, whose six
        ' bytes are &H0, &H7C, &H12, &H11, &H12, &H7C. A code outside the range, such as 233 for
        ' 'é', adds no columns at all.
        If AscW(c) >= 32 And AscW(c) <= 126 Then data.AddRange(Arial8x6(AscW(c) - 32))
        ' The 170 is added after the range check, so it is written for every character. A
        ' character outside the table therefore still leaves a single 170 in the list, and each
        ' glyph stays separated from the next.
        data.Add(170)
    End Sub

    ''' <summary>
    ''' Glyph columns of the large 16 x 18 logo font: upper eight rows in data, lower eight in
    ''' data2, ended by 170.
    ''' </summary>
    Private Sub Font_Tahoma16x18(ByVal c As Char, ByRef data As List(Of Byte), ByRef data2 As List(Of Byte))
        ' data is ByRef, as in Font_Arial8x6: a Nothing argument is replaced by a new list the
        ' caller receives, and an existing list gets the new columns appended, so repeated calls
        ' join glyphs into one list.
        If data Is Nothing Then data = New List(Of Byte)
        ' Each list is checked on its own, so a call with one list already built and the other
        ' Nothing still works. Every later Add goes to both lists in pairs, which keeps entry i of
        ' data and entry i of data2 in the same column, provided both start the same length.
        If data2 Is Nothing Then data2 = New List(Of Byte)
        ' This is the same printable range test as in the small font, with an offset of 32 into
        ' Tahoma16x18. Rows here differ in length: '!' has three columns, '#' has eight and space
        ' has four zero columns. The number of bytes added therefore depends on the character.
        If AscW(c) >= 32 And AscW(c) <= 126 Then
            ' The columns are taken in array order, so the glyph is laid out column by column in
            ' the same order as the table row.
            For Each Column As Integer In Tahoma16x18(AscW(c) - 32)
                ' Masking with 255 keeps bits 0 to 7, the upper eight rows of the column. For
                ' example, the first column of '!' is &HBFC, and this adds &HFC to data.
                data.Add(Column And 255)
                ' Shifting right by 8 moves bits 8 to 15, the lower eight rows, down into a byte.
                ' The same &HBFC gives &HB here. The largest value in the table is &H7FEC, so the
                ' shifted result is at most &H7F and fits in a Byte. Descenders such as 'g', 'p'
                ' and 'y' show up in this list through values like &H7FE0.
                data2.Add(Column >> 8)
            Next
        End If
        ' The end marker goes into both lists, whether or not the character was in the table. This
        ' keeps the two lists the same length after each call, so their columns stay paired.
        data.Add(170)
        ' This second 170 mirrors the one in data. Without it, data2 would fall one entry behind
        ' for every character, and the lower rows would stop lining up with the upper rows.
        data2.Add(170)
    End Sub
End Class
