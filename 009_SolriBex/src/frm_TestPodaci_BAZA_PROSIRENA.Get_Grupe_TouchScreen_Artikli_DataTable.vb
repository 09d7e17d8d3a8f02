' Builds a fixed, in-memory DataTable that pairs ar_id_pk values with gt_id_pk values, entirely
' from literal rows with no database or file access. The single method creates two Int32 columns,
' appends 952 rows in blocks, one block per gt_id_pk from 801 up to 835, and returns the finished
' table to its caller. Nothing is stored on the form between calls: each call builds and returns a
' new table, so one caller's edits never show up in another call's result. The table has no key or
' constraints, so one ar_id_pk can sit under several gt_id_pk values. The last block does exactly
' that by reusing ids from earlier blocks.
Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
    Inherits Form


    ''' <summary>
    ''' Takes no input, so there is no empty, null or failing case to handle. Every call yields the
    ''' same 952 rows, holding 896 distinct ar_id_pk values. Rows come back in exactly the order of
    ''' the Rows.Add calls below: all of 801 first and all of 835 last. A caller that groups,
    ''' filters or looks up by ar_id_pk must expect some ids to match two rows.
    ''' </summary>
    Public Function Get_Grupe_TouchScreen_Artikli_DataTable() As DataTable


        ' The table gets no name, primary key or unique constraint, and that is what lets the
        ' final block repeat ids already used above. If ar_id_pk were made the primary key here,
        ' the first repeat would throw a ConstraintException. That first repeat is 1001 under 835.
        Dim dt as New DataTable
        ' Rows.Add fills values by column position, so the first number in every row below always
        ' lands in this column. Type.GetType("System.Int32") resolves to the same type as
        ' GetType(Integer). Every literal below fits that range, and the largest is 10012.
        dt.Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
        ' Each row's second value lands here. Within a block it is a constant, and from one block
        ' to the next it rises by exactly one, from 801 to 835. Only two columns exist, so a row
        ' given a third value would make Rows.Add throw an ArgumentException.
        dt.Columns.Add("gt_id_pk", Type.GetType("System.Int32"))

        '------------------------bezalk --------------------------


        dt.Rows.Add(1000, 801)

        ' The 801 rows run without gaps from 1000 to 1046, which is 1046 - 1000 + 1 = 47 rows.
        ' Four of these ids, 1001 to 1004, are added again under 835 at the end of the method. A
        ' lookup for ar_id_pk 1001 therefore returns two rows, one per group.
        dt.Rows.Add(1001, 801)

        dt.Rows.Add(1002, 801)

        dt.Rows.Add(1003, 801)

        dt.Rows.Add(1004, 801)

        dt.Rows.Add(1005, 801)

        dt.Rows.Add(1006, 801)

        dt.Rows.Add(1007, 801)

        dt.Rows.Add(1008, 801)

        dt.Rows.Add(1009, 801)

        dt.Rows.Add(1010, 801)

        dt.Rows.Add(1011, 801)

        dt.Rows.Add(1012, 801)

        dt.Rows.Add(1013, 801)

        dt.Rows.Add(1014, 801)

        dt.Rows.Add(1015, 801)

        dt.Rows.Add(1016, 801)

        dt.Rows.Add(1017, 801)

        dt.Rows.Add(1018, 801)

        dt.Rows.Add(1019, 801)

        dt.Rows.Add(1020, 801)

        dt.Rows.Add(1021, 801)

        dt.Rows.Add(1022, 801)

        dt.Rows.Add(1023, 801)

        dt.Rows.Add(1024, 801)

        dt.Rows.Add(1025, 801)

        dt.Rows.Add(1026, 801)

        dt.Rows.Add(1027, 801)

        dt.Rows.Add(1028, 801)

        dt.Rows.Add(1029, 801)

        dt.Rows.Add(1030, 801)

        dt.Rows.Add(1031, 801)

        dt.Rows.Add(1032, 801)

        dt.Rows.Add(1033, 801)

        dt.Rows.Add(1034, 801)

        dt.Rows.Add(1035, 801)

        dt.Rows.Add(1036, 801)

        dt.Rows.Add(1037, 801)

        dt.Rows.Add(1038, 801)

        dt.Rows.Add(1039, 801)

        dt.Rows.Add(1040, 801)

        dt.Rows.Add(1041, 801)

        dt.Rows.Add(1042, 801)

        dt.Rows.Add(1043, 801)

        dt.Rows.Add(1044, 801)

        dt.Rows.Add(1045, 801)

        dt.Rows.Add(1046, 801)
        '-------------------------BEZALK-----------------------------------------
        '-------------------------TORTEFILE--------------------------------------
        dt.Rows.Add(2000, 802)

        ' The 802 block opens a new thousand at 2000, although 801 stopped at 1046, so ids 1047 to
        ' 1999 occur in no row. It covers 2000 to 2054, giving 55 rows. Its first six ids, 2000 to
        ' 2005, reappear under 835.
        dt.Rows.Add(2001, 802)

        dt.Rows.Add(2002, 802)

        dt.Rows.Add(2003, 802)

        dt.Rows.Add(2004, 802)

        dt.Rows.Add(2005, 802)

        dt.Rows.Add(2006, 802)

        dt.Rows.Add(2007, 802)

        dt.Rows.Add(2008, 802)

        dt.Rows.Add(2009, 802)

        dt.Rows.Add(2010, 802)

        dt.Rows.Add(2011, 802)

        dt.Rows.Add(2012, 802)

        dt.Rows.Add(2013, 802)

        dt.Rows.Add(2014, 802)

        dt.Rows.Add(2015, 802)

        dt.Rows.Add(2016, 802)

        dt.Rows.Add(2017, 802)

        dt.Rows.Add(2018, 802)

        dt.Rows.Add(2019, 802)

        dt.Rows.Add(2020, 802)

        dt.Rows.Add(2021, 802)

        dt.Rows.Add(2022, 802)

        dt.Rows.Add(2023, 802)

        dt.Rows.Add(2024, 802)

        dt.Rows.Add(2025, 802)

        dt.Rows.Add(2026, 802)

        dt.Rows.Add(2027, 802)

        dt.Rows.Add(2028, 802)

        dt.Rows.Add(2029, 802)

        dt.Rows.Add(2030, 802)

        dt.Rows.Add(2031, 802)

        dt.Rows.Add(2032, 802)

        dt.Rows.Add(2033, 802)

        dt.Rows.Add(2034, 802)

        dt.Rows.Add(2035, 802)

        dt.Rows.Add(2036, 802)

        dt.Rows.Add(2037, 802)

        dt.Rows.Add(2038, 802)

        dt.Rows.Add(2039, 802)

        dt.Rows.Add(2040, 802)

        dt.Rows.Add(2041, 802)

        dt.Rows.Add(2042, 802)

        dt.Rows.Add(2043, 802)

        dt.Rows.Add(2044, 802)

        dt.Rows.Add(2045, 802)

        dt.Rows.Add(2046, 802)

        dt.Rows.Add(2047, 802)

        dt.Rows.Add(2048, 802)

        dt.Rows.Add(2049, 802)

        dt.Rows.Add(2050, 802)

        dt.Rows.Add(2051, 802)

        dt.Rows.Add(2052, 802)

        dt.Rows.Add(2053, 802)

        dt.Rows.Add(2054, 802)
        '-------------------------TORTEFILE--------------------------------------
        '-------------------------KOLAČI--------------------------------------
        dt.Rows.Add(3000, 803)

        ' The 803 block holds 3000 through 3059 with no gaps, which is 60 rows. Sixteen of them
        ' are listed again under 835, from 3000 up to 3037. They are not contiguous, so that later
        ' block names them one by one rather than as a range.
        dt.Rows.Add(3001, 803)

        dt.Rows.Add(3002, 803)

        dt.Rows.Add(3003, 803)

        dt.Rows.Add(3004, 803)

        dt.Rows.Add(3005, 803)

        dt.Rows.Add(3006, 803)

        dt.Rows.Add(3007, 803)

        dt.Rows.Add(3008, 803)

        dt.Rows.Add(3009, 803)

        dt.Rows.Add(3010, 803)

        dt.Rows.Add(3011, 803)

        dt.Rows.Add(3012, 803)

        dt.Rows.Add(3013, 803)

        dt.Rows.Add(3014, 803)

        dt.Rows.Add(3015, 803)

        dt.Rows.Add(3016, 803)

        dt.Rows.Add(3017, 803)

        dt.Rows.Add(3018, 803)

        dt.Rows.Add(3019, 803)

        dt.Rows.Add(3020, 803)

        dt.Rows.Add(3021, 803)

        dt.Rows.Add(3022, 803)

        dt.Rows.Add(3023, 803)

        dt.Rows.Add(3024, 803)

        dt.Rows.Add(3025, 803)

        dt.Rows.Add(3026, 803)

        dt.Rows.Add(3027, 803)

        dt.Rows.Add(3028, 803)

        dt.Rows.Add(3029, 803)

        dt.Rows.Add(3030, 803)

        dt.Rows.Add(3031, 803)

        dt.Rows.Add(3032, 803)

        dt.Rows.Add(3033, 803)

        dt.Rows.Add(3034, 803)

        dt.Rows.Add(3035, 803)

        dt.Rows.Add(3036, 803)

        dt.Rows.Add(3037, 803)

        dt.Rows.Add(3038, 803)

        dt.Rows.Add(3039, 803)

        dt.Rows.Add(3040, 803)

        dt.Rows.Add(3041, 803)

        dt.Rows.Add(3042, 803)

        dt.Rows.Add(3043, 803)

        dt.Rows.Add(3044, 803)

        dt.Rows.Add(3045, 803)

        dt.Rows.Add(3046, 803)

        dt.Rows.Add(3047, 803)

        dt.Rows.Add(3048, 803)

        dt.Rows.Add(3049, 803)

        dt.Rows.Add(3050, 803)

        dt.Rows.Add(3051, 803)

        dt.Rows.Add(3052, 803)

        dt.Rows.Add(3053, 803)

        dt.Rows.Add(3054, 803)

        dt.Rows.Add(3055, 803)

        dt.Rows.Add(3056, 803)

        dt.Rows.Add(3057, 803)

        dt.Rows.Add(3058, 803)

        dt.Rows.Add(3059, 803)
        '-------------------------KOLACI--------------------------------------
        '-------------------------SLANO LAGANO --------------------------------
        dt.Rows.Add(4000, 804)

        ' The 804 block holds 4000 to 4069, which is 70 rows. The next four groups share the
        ' 4000s, starting at 4200, 4400, 4600 and 4800. An 804 row added above 4199 would fall
        ' inside 805's range, and nothing in the table would reject it; only gt_id_pk would then
        ' tell the two apart.
        dt.Rows.Add(4001, 804)

        dt.Rows.Add(4002, 804)

        dt.Rows.Add(4003, 804)

        dt.Rows.Add(4004, 804)

        dt.Rows.Add(4005, 804)

        dt.Rows.Add(4006, 804)

        dt.Rows.Add(4007, 804)

        dt.Rows.Add(4008, 804)

        dt.Rows.Add(4009, 804)

        dt.Rows.Add(4010, 804)

        dt.Rows.Add(4011, 804)

        dt.Rows.Add(4012, 804)

        dt.Rows.Add(4013, 804)

        dt.Rows.Add(4014, 804)

        dt.Rows.Add(4015, 804)

        dt.Rows.Add(4016, 804)

        dt.Rows.Add(4017, 804)

        dt.Rows.Add(4018, 804)

        dt.Rows.Add(4019, 804)

        dt.Rows.Add(4020, 804)

        dt.Rows.Add(4021, 804)

        dt.Rows.Add(4022, 804)

        dt.Rows.Add(4023, 804)

        dt.Rows.Add(4024, 804)

        dt.Rows.Add(4025, 804)

        dt.Rows.Add(4026, 804)

        dt.Rows.Add(4027, 804)

        dt.Rows.Add(4028, 804)

        dt.Rows.Add(4029, 804)

        dt.Rows.Add(4030, 804)

        dt.Rows.Add(4031, 804)

        dt.Rows.Add(4032, 804)

        dt.Rows.Add(4033, 804)

        dt.Rows.Add(4034, 804)

        dt.Rows.Add(4035, 804)

        dt.Rows.Add(4036, 804)

        dt.Rows.Add(4037, 804)

        dt.Rows.Add(4038, 804)

        dt.Rows.Add(4039, 804)

        dt.Rows.Add(4040, 804)

        dt.Rows.Add(4041, 804)

        dt.Rows.Add(4042, 804)

        dt.Rows.Add(4043, 804)

        dt.Rows.Add(4044, 804)

        dt.Rows.Add(4045, 804)

        dt.Rows.Add(4046, 804)

        dt.Rows.Add(4047, 804)

        dt.Rows.Add(4048, 804)

        dt.Rows.Add(4049, 804)

        dt.Rows.Add(4050, 804)

        dt.Rows.Add(4051, 804)

        dt.Rows.Add(4052, 804)

        dt.Rows.Add(4053, 804)

        dt.Rows.Add(4054, 804)

        dt.Rows.Add(4055, 804)

        dt.Rows.Add(4056, 804)

        dt.Rows.Add(4057, 804)

        dt.Rows.Add(4058, 804)

        dt.Rows.Add(4059, 804)

        dt.Rows.Add(4060, 804)

        dt.Rows.Add(4061, 804)

        dt.Rows.Add(4062, 804)

        dt.Rows.Add(4063, 804)

        dt.Rows.Add(4064, 804)

        dt.Rows.Add(4065, 804)

        dt.Rows.Add(4066, 804)

        dt.Rows.Add(4067, 804)

        dt.Rows.Add(4068, 804)

        dt.Rows.Add(4069, 804)
        '-------------------------SLANO LAGANO --------------------------------
        '-------------------------SLANO TOST/SENDVIČI  --------------------------------
        dt.Rows.Add(4200, 805)

        ' The 805 block spans 4200 to 4279, which is 80 rows and the largest block in the 4000s.
        ' None of its ids is reused by 835, so each maps to this group alone.
        dt.Rows.Add(4201, 805)

        dt.Rows.Add(4202, 805)

        dt.Rows.Add(4203, 805)

        dt.Rows.Add(4204, 805)

        dt.Rows.Add(4205, 805)

        dt.Rows.Add(4206, 805)

        dt.Rows.Add(4207, 805)

        dt.Rows.Add(4208, 805)

        dt.Rows.Add(4209, 805)

        dt.Rows.Add(4210, 805)

        dt.Rows.Add(4211, 805)

        dt.Rows.Add(4212, 805)

        dt.Rows.Add(4213, 805)

        dt.Rows.Add(4214, 805)

        dt.Rows.Add(4215, 805)

        dt.Rows.Add(4216, 805)

        dt.Rows.Add(4217, 805)

        dt.Rows.Add(4218, 805)

        dt.Rows.Add(4219, 805)

        dt.Rows.Add(4220, 805)

        dt.Rows.Add(4221, 805)

        dt.Rows.Add(4222, 805)

        dt.Rows.Add(4223, 805)

        dt.Rows.Add(4224, 805)

        dt.Rows.Add(4225, 805)

        dt.Rows.Add(4226, 805)

        dt.Rows.Add(4227, 805)

        dt.Rows.Add(4228, 805)

        dt.Rows.Add(4229, 805)

        dt.Rows.Add(4230, 805)

        dt.Rows.Add(4231, 805)

        dt.Rows.Add(4232, 805)

        dt.Rows.Add(4233, 805)

        dt.Rows.Add(4234, 805)

        dt.Rows.Add(4235, 805)

        dt.Rows.Add(4236, 805)

        dt.Rows.Add(4237, 805)

        dt.Rows.Add(4238, 805)

        dt.Rows.Add(4239, 805)

        dt.Rows.Add(4240, 805)

        dt.Rows.Add(4241, 805)

        dt.Rows.Add(4242, 805)

        dt.Rows.Add(4243, 805)

        dt.Rows.Add(4244, 805)

        dt.Rows.Add(4245, 805)

        dt.Rows.Add(4246, 805)

        dt.Rows.Add(4247, 805)

        dt.Rows.Add(4248, 805)

        dt.Rows.Add(4249, 805)

        dt.Rows.Add(4250, 805)

        dt.Rows.Add(4251, 805)

        dt.Rows.Add(4252, 805)

        dt.Rows.Add(4253, 805)

        dt.Rows.Add(4254, 805)

        dt.Rows.Add(4255, 805)

        dt.Rows.Add(4256, 805)

        dt.Rows.Add(4257, 805)

        dt.Rows.Add(4258, 805)

        dt.Rows.Add(4259, 805)

        dt.Rows.Add(4260, 805)

        dt.Rows.Add(4261, 805)

        dt.Rows.Add(4262, 805)

        dt.Rows.Add(4263, 805)

        dt.Rows.Add(4264, 805)

        dt.Rows.Add(4265, 805)

        dt.Rows.Add(4266, 805)

        dt.Rows.Add(4267, 805)

        dt.Rows.Add(4268, 805)

        dt.Rows.Add(4269, 805)

        dt.Rows.Add(4270, 805)

        dt.Rows.Add(4271, 805)

        dt.Rows.Add(4272, 805)

        dt.Rows.Add(4273, 805)

        dt.Rows.Add(4274, 805)

        dt.Rows.Add(4275, 805)

        dt.Rows.Add(4276, 805)

        dt.Rows.Add(4277, 805)

        dt.Rows.Add(4278, 805)

        dt.Rows.Add(4279, 805)
        '-------------------------SLANO TOST/SENDVIČI  --------------------------------
        '-------------------------SLANO PEČENO --------------------------------
        dt.Rows.Add(4400, 806)

        ' The 806 block is five rows, 4400 to 4404. Its range ends far below 4600, where 807
        ' begins, so ids 4405 to 4599 are unused.
        dt.Rows.Add(4401, 806)

        dt.Rows.Add(4402, 806)

        dt.Rows.Add(4403, 806)

        dt.Rows.Add(4404, 806)
        '-------------------------SLANO PEČENO --------------------------------
        '-------------------------SLAGALICE --------------------------------
        dt.Rows.Add(4600, 807)

        ' The 807 block covers 4600 to 4608, which is 9 rows. No other group repeats any of them.
        dt.Rows.Add(4601, 807)

        dt.Rows.Add(4602, 807)

        dt.Rows.Add(4603, 807)

        dt.Rows.Add(4604, 807)

        dt.Rows.Add(4605, 807)

        dt.Rows.Add(4606, 807)

        dt.Rows.Add(4607, 807)

        dt.Rows.Add(4608, 807)
        '-------------------------SLAGALICE --------------------------------
        '-------------------------SLANI GRICKI --------------------------------
        dt.Rows.Add(4800, 808)

        ' The 808 block has 4800 to 4806, which is 7 rows. It is the only block that 835 copies in
        ' full: all seven ids are added again there.
        dt.Rows.Add(4801, 808)

        dt.Rows.Add(4802, 808)

        dt.Rows.Add(4803, 808)

        dt.Rows.Add(4804, 808)

        dt.Rows.Add(4805, 808)

        dt.Rows.Add(4806, 808)
        '-------------------------SLANI GRICKI --------------------------------
        '-------------------------Kolač na komad   --------------------------------
        dt.Rows.Add(5000, 809)

        ' The 809 block moves into the 5000s and covers 5000 to 5040, which is 41 rows. Under 835
        ' the copy starts at 5001 and stops at 5007, so 5000 stays mapped only to 809.
        dt.Rows.Add(5001, 809)

        dt.Rows.Add(5002, 809)

        dt.Rows.Add(5003, 809)

        dt.Rows.Add(5004, 809)

        dt.Rows.Add(5005, 809)

        dt.Rows.Add(5006, 809)

        dt.Rows.Add(5007, 809)

        dt.Rows.Add(5008, 809)

        dt.Rows.Add(5009, 809)

        dt.Rows.Add(5010, 809)

        dt.Rows.Add(5011, 809)

        dt.Rows.Add(5012, 809)

        dt.Rows.Add(5013, 809)

        dt.Rows.Add(5014, 809)

        dt.Rows.Add(5015, 809)

        dt.Rows.Add(5016, 809)

        dt.Rows.Add(5017, 809)

        dt.Rows.Add(5018, 809)

        dt.Rows.Add(5019, 809)

        dt.Rows.Add(5020, 809)

        dt.Rows.Add(5021, 809)

        dt.Rows.Add(5022, 809)

        dt.Rows.Add(5023, 809)

        dt.Rows.Add(5024, 809)

        dt.Rows.Add(5025, 809)

        dt.Rows.Add(5026, 809)

        dt.Rows.Add(5027, 809)

        dt.Rows.Add(5028, 809)

        dt.Rows.Add(5029, 809)

        dt.Rows.Add(5030, 809)

        dt.Rows.Add(5031, 809)

        dt.Rows.Add(5032, 809)

        dt.Rows.Add(5033, 809)

        dt.Rows.Add(5034, 809)

        dt.Rows.Add(5035, 809)

        dt.Rows.Add(5036, 809)

        dt.Rows.Add(5037, 809)

        dt.Rows.Add(5038, 809)

        dt.Rows.Add(5039, 809)

        dt.Rows.Add(5040, 809)
        '-------------------------Kolač na komad --------------------------------
        '-------------------------Kave   --------------------------------
        dt.Rows.Add(5150, 810)

        ' The 810 block starts at 5150, so 5041 to 5149 are unused. It runs to 5183, which is 34
        ' rows. Its first three ids, 5150 to 5152, are repeated under 835.
        dt.Rows.Add(5151, 810)

        dt.Rows.Add(5152, 810)

        dt.Rows.Add(5153, 810)

        dt.Rows.Add(5154, 810)

        dt.Rows.Add(5155, 810)

        dt.Rows.Add(5156, 810)

        dt.Rows.Add(5157, 810)

        dt.Rows.Add(5158, 810)

        dt.Rows.Add(5159, 810)

        dt.Rows.Add(5160, 810)

        dt.Rows.Add(5161, 810)

        dt.Rows.Add(5162, 810)

        dt.Rows.Add(5163, 810)

        dt.Rows.Add(5164, 810)

        dt.Rows.Add(5165, 810)

        dt.Rows.Add(5166, 810)

        dt.Rows.Add(5167, 810)

        dt.Rows.Add(5168, 810)

        dt.Rows.Add(5169, 810)

        dt.Rows.Add(5170, 810)

        dt.Rows.Add(5171, 810)

        dt.Rows.Add(5172, 810)

        dt.Rows.Add(5173, 810)

        dt.Rows.Add(5174, 810)

        dt.Rows.Add(5175, 810)

        dt.Rows.Add(5176, 810)

        dt.Rows.Add(5177, 810)

        dt.Rows.Add(5178, 810)

        dt.Rows.Add(5179, 810)

        dt.Rows.Add(5180, 810)

        dt.Rows.Add(5181, 810)

        dt.Rows.Add(5182, 810)

        dt.Rows.Add(5183, 810)
        '-------------------------Kave --------------------------------
        '-------------------------Slatko pečeno --------------------------------
        dt.Rows.Add(5300, 811)

        ' The 811 block takes 5300 to 5320, which is 21 rows. From here on, several groups are
        ' packed tightly into the 5300s, so the spare ids between blocks are few: only 5321 to
        ' 5349 lie before 812.
        dt.Rows.Add(5301, 811)

        dt.Rows.Add(5302, 811)

        dt.Rows.Add(5303, 811)

        dt.Rows.Add(5304, 811)

        dt.Rows.Add(5305, 811)

        dt.Rows.Add(5306, 811)

        dt.Rows.Add(5307, 811)

        dt.Rows.Add(5308, 811)

        dt.Rows.Add(5309, 811)

        dt.Rows.Add(5310, 811)

        dt.Rows.Add(5311, 811)

        dt.Rows.Add(5312, 811)

        dt.Rows.Add(5313, 811)

        dt.Rows.Add(5314, 811)

        dt.Rows.Add(5315, 811)

        dt.Rows.Add(5316, 811)

        dt.Rows.Add(5317, 811)

        dt.Rows.Add(5318, 811)

        dt.Rows.Add(5319, 811)

        dt.Rows.Add(5320, 811)
        '-------------------------Slatko pečeno --------------------------------
        '-------------------------UKRAŠAVANJE --------------------------------
        dt.Rows.Add(5350, 812)

        ' The 812 block holds 5350 to 5359, which is 10 rows, with 813 starting at 5370. Its first
        ' six ids, 5350 to 5355, reappear under 835.
        dt.Rows.Add(5351, 812)

        dt.Rows.Add(5352, 812)

        dt.Rows.Add(5353, 812)

        dt.Rows.Add(5354, 812)

        dt.Rows.Add(5355, 812)

        dt.Rows.Add(5356, 812)

        dt.Rows.Add(5357, 812)

        dt.Rows.Add(5358, 812)

        dt.Rows.Add(5359, 812)
        '-------------------------UKRAŠAVANJE --------------------------------
        '-------------------------SLATKA TORTA --------------------------------
        dt.Rows.Add(5370, 813)

        ' The 813 block is five rows, 5370 to 5374. The next block begins at 5380, so here each
        ' group sits in its own ten-id band.
        dt.Rows.Add(5371, 813)

        dt.Rows.Add(5372, 813)

        dt.Rows.Add(5373, 813)

        dt.Rows.Add(5374, 813)
        '-------------------------SLATKA TORTA --------------------------------
        '-------------------------SLATKI MUFINI --------------------------------
        dt.Rows.Add(5380, 814)

        ' The 814 block spans 5380 to 5386, which is 7 rows, and leaves 5387 to 5389 free before
        ' 815.
        dt.Rows.Add(5381, 814)

        dt.Rows.Add(5382, 814)

        dt.Rows.Add(5383, 814)

        dt.Rows.Add(5384, 814)

        dt.Rows.Add(5385, 814)

        dt.Rows.Add(5386, 814)
        '-------------------------SLATKI MUFINI --------------------------------
        '-------------------------SLATKA ŠUNKA --------------------------------
        dt.Rows.Add(5390, 815)

        ' The 815 block has 5390 to 5394, and 816 continues at 5395, so the two share the 5390s
        ' band with no spare id between them. One more 815 row at 5395 would duplicate an id of
        ' 816 under a different gt_id_pk, and the table would accept it.
        dt.Rows.Add(5391, 815)

        dt.Rows.Add(5392, 815)

        dt.Rows.Add(5393, 815)

        dt.Rows.Add(5394, 815)
        '-------------------------SLATKA ŠUNKA --------------------------------
        '-------------------------PAPAĐIJA JABUKA--------------------------------
        dt.Rows.Add(5395, 816)

        ' The 816 block holds 5395 to 5398, which is 4 rows. Of all the blocks, only this one
        ' starts on an id that is not a multiple of ten.
        dt.Rows.Add(5396, 816)

        dt.Rows.Add(5397, 816)

        dt.Rows.Add(5398, 816)
        '-------------------------PAPAĐIJA JABUKA--------------------------------
        '-------------------------CRJEPES --------------------------------
        dt.Rows.Add(5400, 817)

        ' The 817 block covers 5400 to 5409, which is 10 rows. After it, blocks go back to
        ' starting on round hundreds: 5500, 5600, 5700, 5800 and 5900.
        dt.Rows.Add(5401, 817)

        dt.Rows.Add(5402, 817)

        dt.Rows.Add(5403, 817)

        dt.Rows.Add(5404, 817)

        dt.Rows.Add(5405, 817)

        dt.Rows.Add(5406, 817)

        dt.Rows.Add(5407, 817)

        dt.Rows.Add(5408, 817)

        dt.Rows.Add(5409, 817)
        '-------------------------CRJEPES --------------------------------
        '-------------------------REZANCI --------------------------------
        dt.Rows.Add(5500, 818)

        ' The 818 block has four rows, 5500 to 5503. The spare range up to 5599 is larger than the
        ' block itself.
        dt.Rows.Add(5501, 818)

        dt.Rows.Add(5502, 818)

        dt.Rows.Add(5503, 818)
        '-------------------------REZANCI --------------------------------
        '-------------------------KOLAČ ŠTRUDLA --------------------------------
        dt.Rows.Add(5600, 819)

        ' The 819 block runs 5600 to 5619, which is 20 rows. The blank lines that follow add
        ' nothing to the table.
        dt.Rows.Add(5601, 819)

        dt.Rows.Add(5602, 819)

        dt.Rows.Add(5603, 819)

        dt.Rows.Add(5604, 819)

        dt.Rows.Add(5605, 819)

        dt.Rows.Add(5606, 819)

        dt.Rows.Add(5607, 819)

        dt.Rows.Add(5608, 819)

        dt.Rows.Add(5609, 819)

        dt.Rows.Add(5610, 819)

        dt.Rows.Add(5611, 819)

        dt.Rows.Add(5612, 819)

        dt.Rows.Add(5613, 819)

        dt.Rows.Add(5614, 819)

        dt.Rows.Add(5615, 819)

        dt.Rows.Add(5616, 819)

        dt.Rows.Add(5617, 819)

        dt.Rows.Add(5618, 819)

        dt.Rows.Add(5619, 819)



        '-------------------------KOLAČ ŠTRUDLA --------------------------------
        '-------------------------KOLAČ LINEA GRAZ POVRĆE --------------------------------
        dt.Rows.Add(5700, 820)

        ' The 820 block is 5700 to 5706, which is 7 rows.
        dt.Rows.Add(5701, 820)

        dt.Rows.Add(5702, 820)

        dt.Rows.Add(5703, 820)

        dt.Rows.Add(5704, 820)

        dt.Rows.Add(5705, 820)

        dt.Rows.Add(5706, 820)
        '-------------------------KOLAČ LINEA GRAZ POVRĆE --------------------------------
        '-------------------------KOLAČ PIZZA --------------------------------
        dt.Rows.Add(5800, 821)

        ' The 821 block is 5800 to 5804, which is 5 rows, leaving 5805 to 5899 unused before 822.
        dt.Rows.Add(5801, 821)

        dt.Rows.Add(5802, 821)

        dt.Rows.Add(5803, 821)

        dt.Rows.Add(5804, 821)
        '-------------------------KOLAČ PIZZA --------------------------------
        '-------------------------KOLAČ PLECE KOMAD --------------------------------
        dt.Rows.Add(5900, 822)

        ' The 822 block covers 5900 to 5922, which is 23 rows. With 823 beginning at 6000, ids
        ' 5923 to 5999 stay unused.
        dt.Rows.Add(5901, 822)

        dt.Rows.Add(5902, 822)

        dt.Rows.Add(5903, 822)

        dt.Rows.Add(5904, 822)

        dt.Rows.Add(5905, 822)

        dt.Rows.Add(5906, 822)

        dt.Rows.Add(5907, 822)

        dt.Rows.Add(5908, 822)

        dt.Rows.Add(5909, 822)

        dt.Rows.Add(5910, 822)

        dt.Rows.Add(5911, 822)

        dt.Rows.Add(5912, 822)

        dt.Rows.Add(5913, 822)

        dt.Rows.Add(5914, 822)

        dt.Rows.Add(5915, 822)

        dt.Rows.Add(5916, 822)

        dt.Rows.Add(5917, 822)

        dt.Rows.Add(5918, 822)

        dt.Rows.Add(5919, 822)

        dt.Rows.Add(5920, 822)

        dt.Rows.Add(5921, 822)

        dt.Rows.Add(5922, 822)

        '-------------------------KOLAČ PLECE KOMAD --------------------------------
        '-------------------------KOLAČ SLADOLED --------------------------------
        dt.Rows.Add(6000, 823)

        ' The 823 block takes 6000 to 6016, which is 17 rows. It is the only block in the 6000s,
        ' because the next one jumps to 7000.
        dt.Rows.Add(6001, 823)

        dt.Rows.Add(6002, 823)

        dt.Rows.Add(6003, 823)

        dt.Rows.Add(6004, 823)

        dt.Rows.Add(6005, 823)

        dt.Rows.Add(6006, 823)

        dt.Rows.Add(6007, 823)

        dt.Rows.Add(6008, 823)

        dt.Rows.Add(6009, 823)

        dt.Rows.Add(6010, 823)

        dt.Rows.Add(6011, 823)

        dt.Rows.Add(6012, 823)

        dt.Rows.Add(6013, 823)

        dt.Rows.Add(6014, 823)

        dt.Rows.Add(6015, 823)

        dt.Rows.Add(6016, 823)
        '-------------------------KOLAČ SLADOLED --------------------------------
        '-------------------------DNEVNI MENI--------------------------------
        dt.Rows.Add(7000, 824)

        ' The 824 block spans 7000 to 7027, which is 28 rows. Groups 824 to 831 each start on a
        ' multiple of 100 in the 7000s, one hundred per group.
        dt.Rows.Add(7001, 824)

        dt.Rows.Add(7002, 824)

        dt.Rows.Add(7003, 824)

        dt.Rows.Add(7004, 824)

        dt.Rows.Add(7005, 824)

        dt.Rows.Add(7006, 824)

        dt.Rows.Add(7007, 824)

        dt.Rows.Add(7008, 824)

        dt.Rows.Add(7009, 824)

        dt.Rows.Add(7010, 824)

        dt.Rows.Add(7011, 824)

        dt.Rows.Add(7012, 824)

        dt.Rows.Add(7013, 824)

        dt.Rows.Add(7014, 824)

        dt.Rows.Add(7015, 824)

        dt.Rows.Add(7016, 824)

        dt.Rows.Add(7017, 824)

        dt.Rows.Add(7018, 824)

        dt.Rows.Add(7019, 824)

        dt.Rows.Add(7020, 824)

        dt.Rows.Add(7021, 824)

        dt.Rows.Add(7022, 824)

        dt.Rows.Add(7023, 824)

        dt.Rows.Add(7024, 824)

        dt.Rows.Add(7025, 824)

        dt.Rows.Add(7026, 824)

        dt.Rows.Add(7027, 824)
        '-------------------------DNEVNI MENI--------------------------------
        '-------------------------DORUČAK --------------------------------
        dt.Rows.Add(7100, 825)

        ' The 825 block has 7100 to 7121, which is 22 rows.
        dt.Rows.Add(7101, 825)

        dt.Rows.Add(7102, 825)

        dt.Rows.Add(7103, 825)

        dt.Rows.Add(7104, 825)

        dt.Rows.Add(7105, 825)

        dt.Rows.Add(7106, 825)

        dt.Rows.Add(7107, 825)

        dt.Rows.Add(7108, 825)

        dt.Rows.Add(7109, 825)

        dt.Rows.Add(7110, 825)

        dt.Rows.Add(7111, 825)

        dt.Rows.Add(7112, 825)

        dt.Rows.Add(7113, 825)

        dt.Rows.Add(7114, 825)

        dt.Rows.Add(7115, 825)

        dt.Rows.Add(7116, 825)

        dt.Rows.Add(7117, 825)

        dt.Rows.Add(7118, 825)

        dt.Rows.Add(7119, 825)

        dt.Rows.Add(7120, 825)

        dt.Rows.Add(7121, 825)
        '-------------------------DORUČAK --------------------------------
        '-------------------------RUČAK --------------------------------
        dt.Rows.Add(7200, 826)

        ' The 826 block has 7200 to 7221, also 22 rows.
        dt.Rows.Add(7201, 826)

        dt.Rows.Add(7202, 826)

        dt.Rows.Add(7203, 826)

        dt.Rows.Add(7204, 826)

        dt.Rows.Add(7205, 826)

        dt.Rows.Add(7206, 826)

        dt.Rows.Add(7207, 826)

        dt.Rows.Add(7208, 826)

        dt.Rows.Add(7209, 826)

        dt.Rows.Add(7210, 826)

        dt.Rows.Add(7211, 826)

        dt.Rows.Add(7212, 826)

        dt.Rows.Add(7213, 826)

        dt.Rows.Add(7214, 826)

        dt.Rows.Add(7215, 826)

        dt.Rows.Add(7216, 826)

        dt.Rows.Add(7217, 826)

        dt.Rows.Add(7218, 826)

        dt.Rows.Add(7219, 826)

        dt.Rows.Add(7220, 826)

        dt.Rows.Add(7221, 826)
        '-------------------------RUČAK----------------------------------------
        '-------------------------VEČERA------------------------------------
        dt.Rows.Add(7300, 827)

        ' The 827 block covers 7300 to 7319, which is 20 rows. Its first four ids, 7300 to 7303,
        ' are the ones 835 reuses from this range.
        dt.Rows.Add(7301, 827)

        dt.Rows.Add(7302, 827)

        dt.Rows.Add(7303, 827)

        dt.Rows.Add(7304, 827)

        dt.Rows.Add(7305, 827)

        dt.Rows.Add(7306, 827)

        dt.Rows.Add(7307, 827)

        dt.Rows.Add(7308, 827)

        dt.Rows.Add(7309, 827)

        dt.Rows.Add(7310, 827)

        dt.Rows.Add(7311, 827)

        dt.Rows.Add(7312, 827)

        dt.Rows.Add(7313, 827)

        dt.Rows.Add(7314, 827)

        dt.Rows.Add(7315, 827)

        dt.Rows.Add(7316, 827)

        dt.Rows.Add(7317, 827)

        dt.Rows.Add(7318, 827)

        dt.Rows.Add(7319, 827)
        '-------------------------VEČERA--------------------------------
        '-------------------------VEGAN-------------------------------
        dt.Rows.Add(7400, 828)

        ' The 828 block holds 7400 to 7409, which is 10 rows.
        dt.Rows.Add(7401, 828)

        dt.Rows.Add(7402, 828)

        dt.Rows.Add(7403, 828)

        dt.Rows.Add(7404, 828)

        dt.Rows.Add(7405, 828)

        dt.Rows.Add(7406, 828)

        dt.Rows.Add(7407, 828)

        dt.Rows.Add(7408, 828)

        dt.Rows.Add(7409, 828)
        '-------------------------VEGAN--------------------------------
        '-------------------------SAMARQAND-------------------------------
        dt.Rows.Add(7500, 829)

        ' The 829 block covers 7500 to 7517, which is 18 rows.
        dt.Rows.Add(7501, 829)

        dt.Rows.Add(7502, 829)

        dt.Rows.Add(7503, 829)

        dt.Rows.Add(7504, 829)

        dt.Rows.Add(7505, 829)

        dt.Rows.Add(7506, 829)

        dt.Rows.Add(7507, 829)

        dt.Rows.Add(7508, 829)

        dt.Rows.Add(7509, 829)

        dt.Rows.Add(7510, 829)

        dt.Rows.Add(7511, 829)

        dt.Rows.Add(7512, 829)

        dt.Rows.Add(7513, 829)

        dt.Rows.Add(7514, 829)

        dt.Rows.Add(7515, 829)

        dt.Rows.Add(7516, 829)

        dt.Rows.Add(7517, 829)
        '-------------------------SAMARQAND--------------------------------
        '-------------------------KAVE NA VAGE-------------------------------
        dt.Rows.Add(7600, 830)

        ' The 830 block covers 7600 to 7619, which is 20 rows.
        dt.Rows.Add(7601, 830)

        dt.Rows.Add(7602, 830)

        dt.Rows.Add(7603, 830)

        dt.Rows.Add(7604, 830)

        dt.Rows.Add(7605, 830)

        dt.Rows.Add(7606, 830)

        dt.Rows.Add(7607, 830)

        dt.Rows.Add(7608, 830)

        dt.Rows.Add(7609, 830)

        dt.Rows.Add(7610, 830)

        dt.Rows.Add(7611, 830)

        dt.Rows.Add(7612, 830)

        dt.Rows.Add(7613, 830)

        dt.Rows.Add(7614, 830)

        dt.Rows.Add(7615, 830)

        dt.Rows.Add(7616, 830)

        dt.Rows.Add(7617, 830)

        dt.Rows.Add(7618, 830)

        dt.Rows.Add(7619, 830)
        '-------------------------KAVE NA VAGE--------------------------------
        '-------------------------TOPLI NAPITCI-------------------------------
        dt.Rows.Add(7700, 831)

        ' The 831 block covers 7700 to 7718, which is 19 rows. It is the last block in the 7000s,
        ' because the next one starts at 8000.
        dt.Rows.Add(7701, 831)

        dt.Rows.Add(7702, 831)

        dt.Rows.Add(7703, 831)

        dt.Rows.Add(7704, 831)

        dt.Rows.Add(7705, 831)

        dt.Rows.Add(7706, 831)

        dt.Rows.Add(7707, 831)

        dt.Rows.Add(7708, 831)

        dt.Rows.Add(7709, 831)

        dt.Rows.Add(7710, 831)

        dt.Rows.Add(7711, 831)

        dt.Rows.Add(7712, 831)

        dt.Rows.Add(7713, 831)

        dt.Rows.Add(7714, 831)

        dt.Rows.Add(7715, 831)

        dt.Rows.Add(7716, 831)

        dt.Rows.Add(7717, 831)

        dt.Rows.Add(7718, 831)
        '-------------------------TOPLI NAPITCI--------------------------------
        '-------------------------TOPLO ČOKO MLIJEKO-------------------------------
        dt.Rows.Add(8000, 832)

        ' The 832 block runs 8000 to 8088, which is 89 rows, the second-largest group. The 833
        ' rows begin right after 8088, at 9000.
        dt.Rows.Add(8001, 832)

        dt.Rows.Add(8002, 832)

        dt.Rows.Add(8003, 832)

        dt.Rows.Add(8004, 832)

        dt.Rows.Add(8005, 832)

        dt.Rows.Add(8006, 832)

        dt.Rows.Add(8007, 832)

        dt.Rows.Add(8008, 832)

        dt.Rows.Add(8009, 832)

        dt.Rows.Add(8010, 832)

        dt.Rows.Add(8011, 832)

        dt.Rows.Add(8012, 832)

        dt.Rows.Add(8013, 832)

        dt.Rows.Add(8014, 832)

        dt.Rows.Add(8015, 832)

        dt.Rows.Add(8016, 832)

        dt.Rows.Add(8017, 832)

        dt.Rows.Add(8018, 832)

        dt.Rows.Add(8019, 832)

        dt.Rows.Add(8020, 832)

        dt.Rows.Add(8021, 832)

        dt.Rows.Add(8022, 832)

        dt.Rows.Add(8023, 832)

        dt.Rows.Add(8024, 832)

        dt.Rows.Add(8025, 832)

        dt.Rows.Add(8026, 832)

        dt.Rows.Add(8027, 832)

        dt.Rows.Add(8028, 832)

        dt.Rows.Add(8029, 832)

        dt.Rows.Add(8030, 832)

        dt.Rows.Add(8031, 832)

        dt.Rows.Add(8032, 832)

        dt.Rows.Add(8033, 832)

        dt.Rows.Add(8034, 832)

        dt.Rows.Add(8035, 832)

        dt.Rows.Add(8036, 832)

        dt.Rows.Add(8037, 832)

        dt.Rows.Add(8038, 832)

        dt.Rows.Add(8039, 832)

        dt.Rows.Add(8040, 832)

        dt.Rows.Add(8041, 832)

        dt.Rows.Add(8042, 832)

        dt.Rows.Add(8043, 832)

        dt.Rows.Add(8044, 832)

        dt.Rows.Add(8045, 832)

        dt.Rows.Add(8046, 832)

        dt.Rows.Add(8047, 832)

        dt.Rows.Add(8048, 832)

        dt.Rows.Add(8049, 832)

        dt.Rows.Add(8050, 832)

        dt.Rows.Add(8051, 832)

        dt.Rows.Add(8052, 832)

        dt.Rows.Add(8053, 832)

        dt.Rows.Add(8054, 832)

        dt.Rows.Add(8055, 832)

        dt.Rows.Add(8056, 832)

        dt.Rows.Add(8057, 832)

        dt.Rows.Add(8058, 832)

        dt.Rows.Add(8059, 832)

        dt.Rows.Add(8060, 832)

        dt.Rows.Add(8061, 832)

        dt.Rows.Add(8062, 832)

        dt.Rows.Add(8063, 832)

        dt.Rows.Add(8064, 832)

        dt.Rows.Add(8065, 832)

        dt.Rows.Add(8066, 832)

        dt.Rows.Add(8067, 832)

        dt.Rows.Add(8068, 832)

        dt.Rows.Add(8069, 832)

        dt.Rows.Add(8070, 832)

        dt.Rows.Add(8071, 832)

        dt.Rows.Add(8072, 832)

        dt.Rows.Add(8073, 832)

        dt.Rows.Add(8074, 832)

        dt.Rows.Add(8075, 832)

        dt.Rows.Add(8076, 832)

        dt.Rows.Add(8077, 832)

        dt.Rows.Add(8078, 832)

        dt.Rows.Add(8079, 832)

        dt.Rows.Add(8080, 832)

        dt.Rows.Add(8081, 832)

        dt.Rows.Add(8082, 832)

        dt.Rows.Add(8083, 832)

        dt.Rows.Add(8084, 832)

        dt.Rows.Add(8085, 832)

        dt.Rows.Add(8086, 832)

        dt.Rows.Add(8087, 832)

        dt.Rows.Add(8088, 832)

        '-----------------------------HLADNI NAPITCI -------------------------------
        dt.Rows.Add(9000, 833)

        ' The 833 block runs 9000 to 9094, which is 95 rows and the largest group in the table.
        ' Three of its ids, 9033 to 9035, are listed again under 835.
        dt.Rows.Add(9001, 833)

        dt.Rows.Add(9002, 833)

        dt.Rows.Add(9003, 833)

        dt.Rows.Add(9004, 833)

        dt.Rows.Add(9005, 833)

        dt.Rows.Add(9006, 833)

        dt.Rows.Add(9007, 833)

        dt.Rows.Add(9008, 833)

        dt.Rows.Add(9009, 833)

        dt.Rows.Add(9010, 833)

        dt.Rows.Add(9011, 833)

        dt.Rows.Add(9012, 833)

        dt.Rows.Add(9013, 833)

        dt.Rows.Add(9014, 833)

        dt.Rows.Add(9015, 833)

        dt.Rows.Add(9016, 833)

        dt.Rows.Add(9017, 833)

        dt.Rows.Add(9018, 833)

        dt.Rows.Add(9019, 833)

        dt.Rows.Add(9020, 833)

        dt.Rows.Add(9021, 833)

        dt.Rows.Add(9022, 833)

        dt.Rows.Add(9023, 833)

        dt.Rows.Add(9024, 833)

        dt.Rows.Add(9025, 833)

        dt.Rows.Add(9026, 833)

        dt.Rows.Add(9027, 833)

        dt.Rows.Add(9028, 833)

        dt.Rows.Add(9029, 833)

        dt.Rows.Add(9030, 833)

        dt.Rows.Add(9031, 833)

        dt.Rows.Add(9032, 833)

        dt.Rows.Add(9033, 833)

        dt.Rows.Add(9034, 833)

        dt.Rows.Add(9035, 833)

        dt.Rows.Add(9036, 833)

        dt.Rows.Add(9037, 833)

        dt.Rows.Add(9038, 833)

        dt.Rows.Add(9039, 833)

        dt.Rows.Add(9040, 833)

        dt.Rows.Add(9041, 833)

        dt.Rows.Add(9042, 833)

        dt.Rows.Add(9043, 833)

        dt.Rows.Add(9044, 833)

        dt.Rows.Add(9045, 833)

        dt.Rows.Add(9046, 833)

        dt.Rows.Add(9047, 833)

        dt.Rows.Add(9048, 833)

        dt.Rows.Add(9049, 833)

        dt.Rows.Add(9050, 833)

        dt.Rows.Add(9051, 833)

        dt.Rows.Add(9052, 833)

        dt.Rows.Add(9053, 833)

        dt.Rows.Add(9054, 833)

        dt.Rows.Add(9055, 833)

        dt.Rows.Add(9056, 833)

        dt.Rows.Add(9057, 833)

        dt.Rows.Add(9058, 833)

        dt.Rows.Add(9059, 833)

        dt.Rows.Add(9060, 833)

        dt.Rows.Add(9061, 833)

        dt.Rows.Add(9062, 833)

        dt.Rows.Add(9063, 833)

        dt.Rows.Add(9064, 833)

        dt.Rows.Add(9065, 833)

        dt.Rows.Add(9066, 833)

        dt.Rows.Add(9067, 833)

        dt.Rows.Add(9068, 833)

        dt.Rows.Add(9069, 833)

        dt.Rows.Add(9070, 833)

        dt.Rows.Add(9071, 833)

        dt.Rows.Add(9072, 833)

        dt.Rows.Add(9073, 833)

        dt.Rows.Add(9074, 833)

        dt.Rows.Add(9075, 833)

        dt.Rows.Add(9076, 833)

        dt.Rows.Add(9077, 833)

        dt.Rows.Add(9078, 833)

        dt.Rows.Add(9079, 833)

        dt.Rows.Add(9080, 833)

        dt.Rows.Add(9081, 833)

        dt.Rows.Add(9082, 833)

        dt.Rows.Add(9083, 833)

        dt.Rows.Add(9084, 833)

        dt.Rows.Add(9085, 833)

        dt.Rows.Add(9086, 833)

        dt.Rows.Add(9087, 833)

        dt.Rows.Add(9088, 833)

        dt.Rows.Add(9089, 833)

        dt.Rows.Add(9090, 833)

        dt.Rows.Add(9091, 833)

        dt.Rows.Add(9092, 833)

        dt.Rows.Add(9093, 833)

        dt.Rows.Add(9094, 833)
        '-----------------------------Hladni napitci --------------------------------
        '-----------------------------MOJE--------------------------------
        dt.Rows.Add(10000, 834)

        ' The 834 block is the only one with a gap inside it. After 10000 to 10003 it skips to
        ' 10010 through 10012, so its 7 rows leave 10004 to 10009 unused. These are also the only
        ' five-digit ids.
        dt.Rows.Add(10001, 834)

        dt.Rows.Add(10002, 834)

        dt.Rows.Add(10003, 834)

        dt.Rows.Add(10010, 834)

        dt.Rows.Add(10011, 834)

        dt.Rows.Add(10012, 834)
        '-----------------------------MOJE--------------------------------
        '-----------------------------DORUČAK ACTIVE--------------------------------
        dt.Rows.Add(1001, 835)

        ' Unlike every block before it, 835 adds no new ids. Each of its 56 rows repeats an
        ' ar_id_pk already paired above, giving that id a second row. The ids are drawn in
        ' ascending runs from nine earlier groups: 801, 802, 803, 808, 809, 810, 812, 827 and 833.
        dt.Rows.Add(1002, 835)

        dt.Rows.Add(1003, 835)

        dt.Rows.Add(1004, 835)

        ' From here to 2005, the rows take the first six ids of 802.
        dt.Rows.Add(2000, 835)

        dt.Rows.Add(2001, 835)

        dt.Rows.Add(2002, 835)

        dt.Rows.Add(2003, 835)

        dt.Rows.Add(2004, 835)

        dt.Rows.Add(2005, 835)

        ' These sixteen ids come from 803, and only 16 of that group's 60 are taken. They skip
        ' around, for example 3000, 3006, 3009, so they are listed one by one.
        dt.Rows.Add(3000, 835)

        dt.Rows.Add(3006, 835)

        dt.Rows.Add(3009, 835)

        dt.Rows.Add(3010, 835)

        dt.Rows.Add(3012, 835)

        dt.Rows.Add(3014, 835)

        dt.Rows.Add(3015, 835)

        dt.Rows.Add(3016, 835)

        dt.Rows.Add(3017, 835)

        dt.Rows.Add(3025, 835)

        dt.Rows.Add(3026, 835)

        dt.Rows.Add(3027, 835)

        dt.Rows.Add(3028, 835)

        dt.Rows.Add(3033, 835)

        dt.Rows.Add(3034, 835)

        dt.Rows.Add(3037, 835)

        ' All seven ids of 808, 4800 to 4806, follow, which makes every 808 id also an 835 id.
        dt.Rows.Add(4800, 835)

        dt.Rows.Add(4801, 835)

        dt.Rows.Add(4802, 835)

        dt.Rows.Add(4803, 835)

        dt.Rows.Add(4804, 835)

        dt.Rows.Add(4805, 835)

        dt.Rows.Add(4806, 835)

        ' Ids 5001 to 5007 come from 809. Leaving out 5000 keeps that id in 809 only.
        dt.Rows.Add(5001, 835)

        dt.Rows.Add(5002, 835)

        dt.Rows.Add(5003, 835)

        dt.Rows.Add(5004, 835)

        dt.Rows.Add(5005, 835)

        dt.Rows.Add(5006, 835)

        dt.Rows.Add(5007, 835)

        ' These three rows repeat the first three ids of 810, 5150 to 5152.
        dt.Rows.Add(5150, 835)

        dt.Rows.Add(5151, 835)

        dt.Rows.Add(5152, 835)

        ' These six rows take 5350 to 5355 from 812, which leaves 5356 to 5359 in that group
        ' alone.
        dt.Rows.Add(5350, 835)

        dt.Rows.Add(5351, 835)

        dt.Rows.Add(5352, 835)

        dt.Rows.Add(5353, 835)

        dt.Rows.Add(5354, 835)

        dt.Rows.Add(5355, 835)

        ' These four rows take 7300 to 7303 from 827.
        dt.Rows.Add(7300, 835)

        dt.Rows.Add(7301, 835)

        dt.Rows.Add(7302, 835)

        dt.Rows.Add(7303, 835)

        ' The last three rows reuse 9033 to 9035 from 833. The table is then returned exactly as
        ' built, with no AcceptChanges call, so every row still carries RowState Added.
        dt.Rows.Add(9033, 835)

        dt.Rows.Add(9034, 835)

        dt.Rows.Add(9035, 835)
        '-----------------------------DORUČAK ACTIVE--------------------------------

        Return dt

    End Function

End Class
