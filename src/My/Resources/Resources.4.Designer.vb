Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property str22578() As String
            Get
                Return ResourceManager.GetString("str22578", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22579() As String
            Get
                Return ResourceManager.GetString("str22579", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22580() As String
            Get
                Return ResourceManager.GetString("str22580", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22581() As String
            Get
                Return ResourceManager.GetString("str22581", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22582() As String
            Get
                Return ResourceManager.GetString("str22582", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22583() As String
            Get
                Return ResourceManager.GetString("str22583", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22584() As String
            Get
                Return ResourceManager.GetString("str22584", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22585() As String
            Get
                Return ResourceManager.GetString("str22585", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22586() As String
            Get
                Return ResourceManager.GetString("str22586", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22587() As String
            Get
                Return ResourceManager.GetString("str22587", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22588() As String
            Get
                Return ResourceManager.GetString("str22588", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22589() As String
            Get
                Return ResourceManager.GetString("str22589", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22590() As String
            Get
                Return ResourceManager.GetString("str22590", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22591() As String
            Get
                Return ResourceManager.GetString("str22591", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22592() As String
            Get
                Return ResourceManager.GetString("str22592", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22593() As String
            Get
                Return ResourceManager.GetString("str22593", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22594() As String
            Get
                Return ResourceManager.GetString("str22594", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22595() As String
            Get
                Return ResourceManager.GetString("str22595", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22596() As String
            Get
                Return ResourceManager.GetString("str22596", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22597() As String
            Get
                Return ResourceManager.GetString("str22597", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22598() As String
            Get
                Return ResourceManager.GetString("str22598", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22599() As String
            Get
                Return ResourceManager.GetString("str22599", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2260() As String
            Get
                Return ResourceManager.GetString("str2260", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22600() As String
            Get
                Return ResourceManager.GetString("str22600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22601() As String
            Get
                Return ResourceManager.GetString("str22601", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22602() As String
            Get
                Return ResourceManager.GetString("str22602", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22603() As String
            Get
                Return ResourceManager.GetString("str22603", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22604() As String
            Get
                Return ResourceManager.GetString("str22604", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22605() As String
            Get
                Return ResourceManager.GetString("str22605", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22606() As String
            Get
                Return ResourceManager.GetString("str22606", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22607() As String
            Get
                Return ResourceManager.GetString("str22607", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22608() As String
            Get
                Return ResourceManager.GetString("str22608", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22609() As String
            Get
                Return ResourceManager.GetString("str22609", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22610() As String
            Get
                Return ResourceManager.GetString("str22610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22611() As String
            Get
                Return ResourceManager.GetString("str22611", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22612() As String
            Get
                Return ResourceManager.GetString("str22612", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22613() As String
            Get
                Return ResourceManager.GetString("str22613", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22614() As String
            Get
                Return ResourceManager.GetString("str22614", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22615() As String
            Get
                Return ResourceManager.GetString("str22615", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22616() As String
            Get
                Return ResourceManager.GetString("str22616", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22617() As String
            Get
                Return ResourceManager.GetString("str22617", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22618() As String
            Get
                Return ResourceManager.GetString("str22618", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22619() As String
            Get
                Return ResourceManager.GetString("str22619", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22620() As String
            Get
                Return ResourceManager.GetString("str22620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22621() As String
            Get
                Return ResourceManager.GetString("str22621", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22622() As String
            Get
                Return ResourceManager.GetString("str22622", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22623() As String
            Get
                Return ResourceManager.GetString("str22623", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22624() As String
            Get
                Return ResourceManager.GetString("str22624", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22625() As String
            Get
                Return ResourceManager.GetString("str22625", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22626() As String
            Get
                Return ResourceManager.GetString("str22626", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22627() As String
            Get
                Return ResourceManager.GetString("str22627", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22628() As String
            Get
                Return ResourceManager.GetString("str22628", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22629() As String
            Get
                Return ResourceManager.GetString("str22629", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22630() As String
            Get
                Return ResourceManager.GetString("str22630", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2270() As String
            Get
                Return ResourceManager.GetString("str2270", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22700() As String
            Get
                Return ResourceManager.GetString("str22700", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22710() As String
            Get
                Return ResourceManager.GetString("str22710", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22720() As String
            Get
                Return ResourceManager.GetString("str22720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22730() As String
            Get
                Return ResourceManager.GetString("str22730", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22740() As String
            Get
                Return ResourceManager.GetString("str22740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22750() As String
            Get
                Return ResourceManager.GetString("str22750", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2280() As String
            Get
                Return ResourceManager.GetString("str2280", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2285() As String
            Get
                Return ResourceManager.GetString("str2285", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2290() As String
            Get
                Return ResourceManager.GetString("str2290", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str230() As String
            Get
                Return ResourceManager.GetString("str230", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2300() As String
            Get
                Return ResourceManager.GetString("str2300", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2310() As String
            Get
                Return ResourceManager.GetString("str2310", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2320() As String
            Get
                Return ResourceManager.GetString("str2320", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2330() As String
            Get
                Return ResourceManager.GetString("str2330", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2340() As String
            Get
                Return ResourceManager.GetString("str2340", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2350() As String
            Get
                Return ResourceManager.GetString("str2350", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2360() As String
            Get
                Return ResourceManager.GetString("str2360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2370() As String
            Get
                Return ResourceManager.GetString("str2370", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2380() As String
            Get
                Return ResourceManager.GetString("str2380", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2390() As String
            Get
                Return ResourceManager.GetString("str2390", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str240() As String
            Get
                Return ResourceManager.GetString("str240", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2400() As String
            Get
                Return ResourceManager.GetString("str2400", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str241() As String
            Get
                Return ResourceManager.GetString("str241", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2410() As String
            Get
                Return ResourceManager.GetString("str2410", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str242() As String
            Get
                Return ResourceManager.GetString("str242", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2420() As String
            Get
                Return ResourceManager.GetString("str2420", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str243() As String
            Get
                Return ResourceManager.GetString("str243", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2430() As String
            Get
                Return ResourceManager.GetString("str2430", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str244() As String
            Get
                Return ResourceManager.GetString("str244", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2440() As String
            Get
                Return ResourceManager.GetString("str2440", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str245() As String
            Get
                Return ResourceManager.GetString("str245", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2450() As String
            Get
                Return ResourceManager.GetString("str2450", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str246() As String
            Get
                Return ResourceManager.GetString("str246", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2460() As String
            Get
                Return ResourceManager.GetString("str2460", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str247() As String
            Get
                Return ResourceManager.GetString("str247", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2470() As String
            Get
                Return ResourceManager.GetString("str2470", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2480() As String
            Get
                Return ResourceManager.GetString("str2480", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2490() As String
            Get
                Return ResourceManager.GetString("str2490", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str250() As String
            Get
                Return ResourceManager.GetString("str250", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2500() As String
            Get
                Return ResourceManager.GetString("str2500", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2510() As String
            Get
                Return ResourceManager.GetString("str2510", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2519() As String
            Get
                Return ResourceManager.GetString("str2519", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2520() As String
            Get
                Return ResourceManager.GetString("str2520", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2521() As String
            Get
                Return ResourceManager.GetString("str2521", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2530() As String
            Get
                Return ResourceManager.GetString("str2530", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2540() As String
            Get
                Return ResourceManager.GetString("str2540", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2550() As String
            Get
                Return ResourceManager.GetString("str2550", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2560() As String
            Get
                Return ResourceManager.GetString("str2560", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2570() As String
            Get
                Return ResourceManager.GetString("str2570", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2580() As String
            Get
                Return ResourceManager.GetString("str2580", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2590() As String
            Get
                Return ResourceManager.GetString("str2590", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str260() As String
            Get
                Return ResourceManager.GetString("str260", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2600() As String
            Get
                Return ResourceManager.GetString("str2600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2610() As String
            Get
                Return ResourceManager.GetString("str2610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2620() As String
            Get
                Return ResourceManager.GetString("str2620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2630() As String
            Get
                Return ResourceManager.GetString("str2630", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2640() As String
            Get
                Return ResourceManager.GetString("str2640", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2650() As String
            Get
                Return ResourceManager.GetString("str2650", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2660() As String
            Get
                Return ResourceManager.GetString("str2660", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2670() As String
            Get
                Return ResourceManager.GetString("str2670", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2680() As String
            Get
                Return ResourceManager.GetString("str2680", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2690() As String
            Get
                Return ResourceManager.GetString("str2690", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str270() As String
            Get
                Return ResourceManager.GetString("str270", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2700() As String
            Get
                Return ResourceManager.GetString("str2700", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2710() As String
            Get
                Return ResourceManager.GetString("str2710", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2720() As String
            Get
                Return ResourceManager.GetString("str2720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2730() As String
            Get
                Return ResourceManager.GetString("str2730", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2740() As String
            Get
                Return ResourceManager.GetString("str2740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2750() As String
            Get
                Return ResourceManager.GetString("str2750", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2760() As String
            Get
                Return ResourceManager.GetString("str2760", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2770() As String
            Get
                Return ResourceManager.GetString("str2770", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2780() As String
            Get
                Return ResourceManager.GetString("str2780", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2790() As String
            Get
                Return ResourceManager.GetString("str2790", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str280() As String
            Get
                Return ResourceManager.GetString("str280", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2800() As String
            Get
                Return ResourceManager.GetString("str2800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2810() As String
            Get
                Return ResourceManager.GetString("str2810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2820() As String
            Get
                Return ResourceManager.GetString("str2820", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2830() As String
            Get
                Return ResourceManager.GetString("str2830", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2840() As String
            Get
                Return ResourceManager.GetString("str2840", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2850() As String
            Get
                Return ResourceManager.GetString("str2850", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2860() As String
            Get
                Return ResourceManager.GetString("str2860", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2861() As String
            Get
                Return ResourceManager.GetString("str2861", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2870() As String
            Get
                Return ResourceManager.GetString("str2870", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2880() As String
            Get
                Return ResourceManager.GetString("str2880", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2890() As String
            Get
                Return ResourceManager.GetString("str2890", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str290() As String
            Get
                Return ResourceManager.GetString("str290", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2900() As String
            Get
                Return ResourceManager.GetString("str2900", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2910() As String
            Get
                Return ResourceManager.GetString("str2910", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2920() As String
            Get
                Return ResourceManager.GetString("str2920", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2930() As String
            Get
                Return ResourceManager.GetString("str2930", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2940() As String
            Get
                Return ResourceManager.GetString("str2940", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2950() As String
            Get
                Return ResourceManager.GetString("str2950", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2960() As String
            Get
                Return ResourceManager.GetString("str2960", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2970() As String
            Get
                Return ResourceManager.GetString("str2970", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2980() As String
            Get
                Return ResourceManager.GetString("str2980", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2990() As String
            Get
                Return ResourceManager.GetString("str2990", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str30() As String
            Get
                Return ResourceManager.GetString("str30", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str300() As String
            Get
                Return ResourceManager.GetString("str300", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3000() As String
            Get
                Return ResourceManager.GetString("str3000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3010() As String
            Get
                Return ResourceManager.GetString("str3010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3020() As String
            Get
                Return ResourceManager.GetString("str3020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3030() As String
            Get
                Return ResourceManager.GetString("str3030", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3040() As String
            Get
                Return ResourceManager.GetString("str3040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3050() As String
            Get
                Return ResourceManager.GetString("str3050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3060() As String
            Get
                Return ResourceManager.GetString("str3060", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3070() As String
            Get
                Return ResourceManager.GetString("str3070", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3080() As String
            Get
                Return ResourceManager.GetString("str3080", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3090() As String
            Get
                Return ResourceManager.GetString("str3090", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str310() As String
            Get
                Return ResourceManager.GetString("str310", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3100() As String
            Get
                Return ResourceManager.GetString("str3100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3101() As String
            Get
                Return ResourceManager.GetString("str3101", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3110() As String
            Get
                Return ResourceManager.GetString("str3110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3120() As String
            Get
                Return ResourceManager.GetString("str3120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3130() As String
            Get
                Return ResourceManager.GetString("str3130", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3140() As String
            Get
                Return ResourceManager.GetString("str3140", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3150() As String
            Get
                Return ResourceManager.GetString("str3150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3151() As String
            Get
                Return ResourceManager.GetString("str3151", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3152() As String
            Get
                Return ResourceManager.GetString("str3152", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3160() As String
            Get
                Return ResourceManager.GetString("str3160", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3170() As String
            Get
                Return ResourceManager.GetString("str3170", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3180() As String
            Get
                Return ResourceManager.GetString("str3180", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3190() As String
            Get
                Return ResourceManager.GetString("str3190", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str320() As String
            Get
                Return ResourceManager.GetString("str320", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3200() As String
            Get
                Return ResourceManager.GetString("str3200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3210() As String
            Get
                Return ResourceManager.GetString("str3210", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3220() As String
            Get
                Return ResourceManager.GetString("str3220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3230() As String
            Get
                Return ResourceManager.GetString("str3230", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3240() As String
            Get
                Return ResourceManager.GetString("str3240", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3250() As String
            Get
                Return ResourceManager.GetString("str3250", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3260() As String
            Get
                Return ResourceManager.GetString("str3260", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3270() As String
            Get
                Return ResourceManager.GetString("str3270", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3280() As String
            Get
                Return ResourceManager.GetString("str3280", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3290() As String
            Get
                Return ResourceManager.GetString("str3290", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str330() As String
            Get
                Return ResourceManager.GetString("str330", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3300() As String
            Get
                Return ResourceManager.GetString("str3300", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3310() As String
            Get
                Return ResourceManager.GetString("str3310", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3320() As String
            Get
                Return ResourceManager.GetString("str3320", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3330() As String
            Get
                Return ResourceManager.GetString("str3330", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3340() As String
            Get
                Return ResourceManager.GetString("str3340", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3350() As String
            Get
                Return ResourceManager.GetString("str3350", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3360() As String
            Get
                Return ResourceManager.GetString("str3360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3370() As String
            Get
                Return ResourceManager.GetString("str3370", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3380() As String
            Get
                Return ResourceManager.GetString("str3380", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3390() As String
            Get
                Return ResourceManager.GetString("str3390", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str340() As String
            Get
                Return ResourceManager.GetString("str340", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3400() As String
            Get
                Return ResourceManager.GetString("str3400", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3410() As String
            Get
                Return ResourceManager.GetString("str3410", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3420() As String
            Get
                Return ResourceManager.GetString("str3420", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3430() As String
            Get
                Return ResourceManager.GetString("str3430", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3440() As String
            Get
                Return ResourceManager.GetString("str3440", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3450() As String
            Get
                Return ResourceManager.GetString("str3450", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3460() As String
            Get
                Return ResourceManager.GetString("str3460", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3470() As String
            Get
                Return ResourceManager.GetString("str3470", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3480() As String
            Get
                Return ResourceManager.GetString("str3480", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3490() As String
            Get
                Return ResourceManager.GetString("str3490", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str350() As String
            Get
                Return ResourceManager.GetString("str350", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3500() As String
            Get
                Return ResourceManager.GetString("str3500", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3510() As String
            Get
                Return ResourceManager.GetString("str3510", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3520() As String
            Get
                Return ResourceManager.GetString("str3520", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3530() As String
            Get
                Return ResourceManager.GetString("str3530", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3540() As String
            Get
                Return ResourceManager.GetString("str3540", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3550() As String
            Get
                Return ResourceManager.GetString("str3550", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3560() As String
            Get
                Return ResourceManager.GetString("str3560", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3570() As String
            Get
                Return ResourceManager.GetString("str3570", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3580() As String
            Get
                Return ResourceManager.GetString("str3580", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3581() As String
            Get
                Return ResourceManager.GetString("str3581", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3582() As String
            Get
                Return ResourceManager.GetString("str3582", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3590() As String
            Get
                Return ResourceManager.GetString("str3590", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3591() As String
            Get
                Return ResourceManager.GetString("str3591", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str360() As String
            Get
                Return ResourceManager.GetString("str360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3600() As String
            Get
                Return ResourceManager.GetString("str3600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3601() As String
            Get
                Return ResourceManager.GetString("str3601", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3610() As String
            Get
                Return ResourceManager.GetString("str3610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3611() As String
            Get
                Return ResourceManager.GetString("str3611", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3620() As String
            Get
                Return ResourceManager.GetString("str3620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3621() As String
            Get
                Return ResourceManager.GetString("str3621", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3630() As String
            Get
                Return ResourceManager.GetString("str3630", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3631() As String
            Get
                Return ResourceManager.GetString("str3631", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3640() As String
            Get
                Return ResourceManager.GetString("str3640", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3641() As String
            Get
                Return ResourceManager.GetString("str3641", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3650() As String
            Get
                Return ResourceManager.GetString("str3650", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3651() As String
            Get
                Return ResourceManager.GetString("str3651", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3660() As String
            Get
                Return ResourceManager.GetString("str3660", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3661() As String
            Get
                Return ResourceManager.GetString("str3661", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3670() As String
            Get
                Return ResourceManager.GetString("str3670", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3671() As String
            Get
                Return ResourceManager.GetString("str3671", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3680() As String
            Get
                Return ResourceManager.GetString("str3680", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3681() As String
            Get
                Return ResourceManager.GetString("str3681", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3690() As String
            Get
                Return ResourceManager.GetString("str3690", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3691() As String
            Get
                Return ResourceManager.GetString("str3691", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str370() As String
            Get
                Return ResourceManager.GetString("str370", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3700() As String
            Get
                Return ResourceManager.GetString("str3700", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3701() As String
            Get
                Return ResourceManager.GetString("str3701", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3710() As String
            Get
                Return ResourceManager.GetString("str3710", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3711() As String
            Get
                Return ResourceManager.GetString("str3711", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3720() As String
            Get
                Return ResourceManager.GetString("str3720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3730() As String
            Get
                Return ResourceManager.GetString("str3730", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3740() As String
            Get
                Return ResourceManager.GetString("str3740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str375() As String
            Get
                Return ResourceManager.GetString("str375", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3750() As String
            Get
                Return ResourceManager.GetString("str3750", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3760() As String
            Get
                Return ResourceManager.GetString("str3760", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3770() As String
            Get
                Return ResourceManager.GetString("str3770", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3780() As String
            Get
                Return ResourceManager.GetString("str3780", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3790() As String
            Get
                Return ResourceManager.GetString("str3790", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str380() As String
            Get
                Return ResourceManager.GetString("str380", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3800() As String
            Get
                Return ResourceManager.GetString("str3800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3810() As String
            Get
                Return ResourceManager.GetString("str3810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3820() As String
            Get
                Return ResourceManager.GetString("str3820", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3830() As String
            Get
                Return ResourceManager.GetString("str3830", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3840() As String
            Get
                Return ResourceManager.GetString("str3840", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3850() As String
            Get
                Return ResourceManager.GetString("str3850", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3860() As String
            Get
                Return ResourceManager.GetString("str3860", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3870() As String
            Get
                Return ResourceManager.GetString("str3870", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3880() As String
            Get
                Return ResourceManager.GetString("str3880", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3890() As String
            Get
                Return ResourceManager.GetString("str3890", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str390() As String
            Get
                Return ResourceManager.GetString("str390", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3900() As String
            Get
                Return ResourceManager.GetString("str3900", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3910() As String
            Get
                Return ResourceManager.GetString("str3910", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3920() As String
            Get
                Return ResourceManager.GetString("str3920", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3921() As String
            Get
                Return ResourceManager.GetString("str3921", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3922() As String
            Get
                Return ResourceManager.GetString("str3922", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3923() As String
            Get
                Return ResourceManager.GetString("str3923", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3924() As String
            Get
                Return ResourceManager.GetString("str3924", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3925() As String
            Get
                Return ResourceManager.GetString("str3925", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3926() As String
            Get
                Return ResourceManager.GetString("str3926", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3930() As String
            Get
                Return ResourceManager.GetString("str3930", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3940() As String
            Get
                Return ResourceManager.GetString("str3940", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3950() As String
            Get
                Return ResourceManager.GetString("str3950", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3960() As String
            Get
                Return ResourceManager.GetString("str3960", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3961() As String
            Get
                Return ResourceManager.GetString("str3961", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3962() As String
            Get
                Return ResourceManager.GetString("str3962", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
