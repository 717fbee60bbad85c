Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property str5622() As String
            Get
                Return ResourceManager.GetString("str5622", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5623() As String
            Get
                Return ResourceManager.GetString("str5623", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5624() As String
            Get
                Return ResourceManager.GetString("str5624", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5625() As String
            Get
                Return ResourceManager.GetString("str5625", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5626() As String
            Get
                Return ResourceManager.GetString("str5626", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5627() As String
            Get
                Return ResourceManager.GetString("str5627", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5628() As String
            Get
                Return ResourceManager.GetString("str5628", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5629() As String
            Get
                Return ResourceManager.GetString("str5629", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5630() As String
            Get
                Return ResourceManager.GetString("str5630", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5631() As String
            Get
                Return ResourceManager.GetString("str5631", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5632() As String
            Get
                Return ResourceManager.GetString("str5632", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5633() As String
            Get
                Return ResourceManager.GetString("str5633", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5634() As String
            Get
                Return ResourceManager.GetString("str5634", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5635() As String
            Get
                Return ResourceManager.GetString("str5635", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5636() As String
            Get
                Return ResourceManager.GetString("str5636", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5637() As String
            Get
                Return ResourceManager.GetString("str5637", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5638() As String
            Get
                Return ResourceManager.GetString("str5638", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5639() As String
            Get
                Return ResourceManager.GetString("str5639", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5640() As String
            Get
                Return ResourceManager.GetString("str5640", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5641() As String
            Get
                Return ResourceManager.GetString("str5641", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5642() As String
            Get
                Return ResourceManager.GetString("str5642", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5643() As String
            Get
                Return ResourceManager.GetString("str5643", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5644() As String
            Get
                Return ResourceManager.GetString("str5644", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5645() As String
            Get
                Return ResourceManager.GetString("str5645", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5646() As String
            Get
                Return ResourceManager.GetString("str5646", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5647() As String
            Get
                Return ResourceManager.GetString("str5647", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5648() As String
            Get
                Return ResourceManager.GetString("str5648", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5649() As String
            Get
                Return ResourceManager.GetString("str5649", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5650() As String
            Get
                Return ResourceManager.GetString("str5650", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5651() As String
            Get
                Return ResourceManager.GetString("str5651", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5652() As String
            Get
                Return ResourceManager.GetString("str5652", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5653() As String
            Get
                Return ResourceManager.GetString("str5653", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5654() As String
            Get
                Return ResourceManager.GetString("str5654", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5655() As String
            Get
                Return ResourceManager.GetString("str5655", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5656() As String
            Get
                Return ResourceManager.GetString("str5656", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5657() As String
            Get
                Return ResourceManager.GetString("str5657", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5658() As String
            Get
                Return ResourceManager.GetString("str5658", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5659() As String
            Get
                Return ResourceManager.GetString("str5659", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5660() As String
            Get
                Return ResourceManager.GetString("str5660", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5661() As String
            Get
                Return ResourceManager.GetString("str5661", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5662() As String
            Get
                Return ResourceManager.GetString("str5662", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5663() As String
            Get
                Return ResourceManager.GetString("str5663", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5664() As String
            Get
                Return ResourceManager.GetString("str5664", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5665() As String
            Get
                Return ResourceManager.GetString("str5665", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5666() As String
            Get
                Return ResourceManager.GetString("str5666", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5667() As String
            Get
                Return ResourceManager.GetString("str5667", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5668() As String
            Get
                Return ResourceManager.GetString("str5668", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5669() As String
            Get
                Return ResourceManager.GetString("str5669", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5670() As String
            Get
                Return ResourceManager.GetString("str5670", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5671() As String
            Get
                Return ResourceManager.GetString("str5671", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5672() As String
            Get
                Return ResourceManager.GetString("str5672", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5673() As String
            Get
                Return ResourceManager.GetString("str5673", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5674() As String
            Get
                Return ResourceManager.GetString("str5674", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5675() As String
            Get
                Return ResourceManager.GetString("str5675", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5676() As String
            Get
                Return ResourceManager.GetString("str5676", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5677() As String
            Get
                Return ResourceManager.GetString("str5677", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5678() As String
            Get
                Return ResourceManager.GetString("str5678", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5679() As String
            Get
                Return ResourceManager.GetString("str5679", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5680() As String
            Get
                Return ResourceManager.GetString("str5680", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5681() As String
            Get
                Return ResourceManager.GetString("str5681", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5682() As String
            Get
                Return ResourceManager.GetString("str5682", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5683() As String
            Get
                Return ResourceManager.GetString("str5683", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5684() As String
            Get
                Return ResourceManager.GetString("str5684", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5685() As String
            Get
                Return ResourceManager.GetString("str5685", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5686() As String
            Get
                Return ResourceManager.GetString("str5686", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5687() As String
            Get
                Return ResourceManager.GetString("str5687", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5688() As String
            Get
                Return ResourceManager.GetString("str5688", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5689() As String
            Get
                Return ResourceManager.GetString("str5689", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5690() As String
            Get
                Return ResourceManager.GetString("str5690", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5691() As String
            Get
                Return ResourceManager.GetString("str5691", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5692() As String
            Get
                Return ResourceManager.GetString("str5692", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5693() As String
            Get
                Return ResourceManager.GetString("str5693", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5694() As String
            Get
                Return ResourceManager.GetString("str5694", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5695() As String
            Get
                Return ResourceManager.GetString("str5695", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str570() As String
            Get
                Return ResourceManager.GetString("str570", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str580() As String
            Get
                Return ResourceManager.GetString("str580", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5800() As String
            Get
                Return ResourceManager.GetString("str5800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5801() As String
            Get
                Return ResourceManager.GetString("str5801", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5802() As String
            Get
                Return ResourceManager.GetString("str5802", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str590() As String
            Get
                Return ResourceManager.GetString("str590", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str60() As String
            Get
                Return ResourceManager.GetString("str60", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str600() As String
            Get
                Return ResourceManager.GetString("str600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6000() As String
            Get
                Return ResourceManager.GetString("str6000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str610() As String
            Get
                Return ResourceManager.GetString("str610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str620() As String
            Get
                Return ResourceManager.GetString("str620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6200() As String
            Get
                Return ResourceManager.GetString("str6200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6201() As String
            Get
                Return ResourceManager.GetString("str6201", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6202() As String
            Get
                Return ResourceManager.GetString("str6202", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6203() As String
            Get
                Return ResourceManager.GetString("str6203", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6204() As String
            Get
                Return ResourceManager.GetString("str6204", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6205() As String
            Get
                Return ResourceManager.GetString("str6205", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6206() As String
            Get
                Return ResourceManager.GetString("str6206", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str630() As String
            Get
                Return ResourceManager.GetString("str630", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str640() As String
            Get
                Return ResourceManager.GetString("str640", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str650() As String
            Get
                Return ResourceManager.GetString("str650", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str660() As String
            Get
                Return ResourceManager.GetString("str660", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6600() As String
            Get
                Return ResourceManager.GetString("str6600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6601() As String
            Get
                Return ResourceManager.GetString("str6601", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6602() As String
            Get
                Return ResourceManager.GetString("str6602", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6603() As String
            Get
                Return ResourceManager.GetString("str6603", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6604() As String
            Get
                Return ResourceManager.GetString("str6604", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6605() As String
            Get
                Return ResourceManager.GetString("str6605", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6606() As String
            Get
                Return ResourceManager.GetString("str6606", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6607() As String
            Get
                Return ResourceManager.GetString("str6607", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6608() As String
            Get
                Return ResourceManager.GetString("str6608", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6609() As String
            Get
                Return ResourceManager.GetString("str6609", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str661() As String
            Get
                Return ResourceManager.GetString("str661", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6610() As String
            Get
                Return ResourceManager.GetString("str6610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6611() As String
            Get
                Return ResourceManager.GetString("str6611", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6612() As String
            Get
                Return ResourceManager.GetString("str6612", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6613() As String
            Get
                Return ResourceManager.GetString("str6613", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6614() As String
            Get
                Return ResourceManager.GetString("str6614", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6615() As String
            Get
                Return ResourceManager.GetString("str6615", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6616() As String
            Get
                Return ResourceManager.GetString("str6616", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6617() As String
            Get
                Return ResourceManager.GetString("str6617", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6618() As String
            Get
                Return ResourceManager.GetString("str6618", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6619() As String
            Get
                Return ResourceManager.GetString("str6619", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6620() As String
            Get
                Return ResourceManager.GetString("str6620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6621() As String
            Get
                Return ResourceManager.GetString("str6621", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6622() As String
            Get
                Return ResourceManager.GetString("str6622", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6623() As String
            Get
                Return ResourceManager.GetString("str6623", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6624() As String
            Get
                Return ResourceManager.GetString("str6624", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6625() As String
            Get
                Return ResourceManager.GetString("str6625", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str670() As String
            Get
                Return ResourceManager.GetString("str670", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str671() As String
            Get
                Return ResourceManager.GetString("str671", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str672() As String
            Get
                Return ResourceManager.GetString("str672", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str673() As String
            Get
                Return ResourceManager.GetString("str673", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str680() As String
            Get
                Return ResourceManager.GetString("str680", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6800() As String
            Get
                Return ResourceManager.GetString("str6800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6801() As String
            Get
                Return ResourceManager.GetString("str6801", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6802() As String
            Get
                Return ResourceManager.GetString("str6802", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6803() As String
            Get
                Return ResourceManager.GetString("str6803", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6804() As String
            Get
                Return ResourceManager.GetString("str6804", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6805() As String
            Get
                Return ResourceManager.GetString("str6805", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6806() As String
            Get
                Return ResourceManager.GetString("str6806", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6807() As String
            Get
                Return ResourceManager.GetString("str6807", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6808() As String
            Get
                Return ResourceManager.GetString("str6808", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6809() As String
            Get
                Return ResourceManager.GetString("str6809", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6810() As String
            Get
                Return ResourceManager.GetString("str6810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6811() As String
            Get
                Return ResourceManager.GetString("str6811", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6812() As String
            Get
                Return ResourceManager.GetString("str6812", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6813() As String
            Get
                Return ResourceManager.GetString("str6813", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6814() As String
            Get
                Return ResourceManager.GetString("str6814", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6815() As String
            Get
                Return ResourceManager.GetString("str6815", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6816() As String
            Get
                Return ResourceManager.GetString("str6816", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6817() As String
            Get
                Return ResourceManager.GetString("str6817", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6818() As String
            Get
                Return ResourceManager.GetString("str6818", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6819() As String
            Get
                Return ResourceManager.GetString("str6819", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6820() As String
            Get
                Return ResourceManager.GetString("str6820", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6821() As String
            Get
                Return ResourceManager.GetString("str6821", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6822() As String
            Get
                Return ResourceManager.GetString("str6822", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6823() As String
            Get
                Return ResourceManager.GetString("str6823", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6824() As String
            Get
                Return ResourceManager.GetString("str6824", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6825() As String
            Get
                Return ResourceManager.GetString("str6825", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str690() As String
            Get
                Return ResourceManager.GetString("str690", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str70() As String
            Get
                Return ResourceManager.GetString("str70", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str700() As String
            Get
                Return ResourceManager.GetString("str700", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7000() As String
            Get
                Return ResourceManager.GetString("str7000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7001() As String
            Get
                Return ResourceManager.GetString("str7001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7002() As String
            Get
                Return ResourceManager.GetString("str7002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7003() As String
            Get
                Return ResourceManager.GetString("str7003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7004() As String
            Get
                Return ResourceManager.GetString("str7004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7005() As String
            Get
                Return ResourceManager.GetString("str7005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7006() As String
            Get
                Return ResourceManager.GetString("str7006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7007() As String
            Get
                Return ResourceManager.GetString("str7007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7008() As String
            Get
                Return ResourceManager.GetString("str7008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7009() As String
            Get
                Return ResourceManager.GetString("str7009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7010() As String
            Get
                Return ResourceManager.GetString("str7010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7011() As String
            Get
                Return ResourceManager.GetString("str7011", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7012() As String
            Get
                Return ResourceManager.GetString("str7012", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7013() As String
            Get
                Return ResourceManager.GetString("str7013", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7014() As String
            Get
                Return ResourceManager.GetString("str7014", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7015() As String
            Get
                Return ResourceManager.GetString("str7015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7016() As String
            Get
                Return ResourceManager.GetString("str7016", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7017() As String
            Get
                Return ResourceManager.GetString("str7017", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str710() As String
            Get
                Return ResourceManager.GetString("str710", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str711() As String
            Get
                Return ResourceManager.GetString("str711", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str720() As String
            Get
                Return ResourceManager.GetString("str720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str730() As String
            Get
                Return ResourceManager.GetString("str730", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str740() As String
            Get
                Return ResourceManager.GetString("str740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str750() As String
            Get
                Return ResourceManager.GetString("str750", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7500() As String
            Get
                Return ResourceManager.GetString("str7500", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7501() As String
            Get
                Return ResourceManager.GetString("str7501", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7502() As String
            Get
                Return ResourceManager.GetString("str7502", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7503() As String
            Get
                Return ResourceManager.GetString("str7503", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7504() As String
            Get
                Return ResourceManager.GetString("str7504", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7505() As String
            Get
                Return ResourceManager.GetString("str7505", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7506() As String
            Get
                Return ResourceManager.GetString("str7506", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7507() As String
            Get
                Return ResourceManager.GetString("str7507", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7508() As String
            Get
                Return ResourceManager.GetString("str7508", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7509() As String
            Get
                Return ResourceManager.GetString("str7509", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7510() As String
            Get
                Return ResourceManager.GetString("str7510", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7511() As String
            Get
                Return ResourceManager.GetString("str7511", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7512() As String
            Get
                Return ResourceManager.GetString("str7512", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7513() As String
            Get
                Return ResourceManager.GetString("str7513", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7514() As String
            Get
                Return ResourceManager.GetString("str7514", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7515() As String
            Get
                Return ResourceManager.GetString("str7515", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7516() As String
            Get
                Return ResourceManager.GetString("str7516", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7517() As String
            Get
                Return ResourceManager.GetString("str7517", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7518() As String
            Get
                Return ResourceManager.GetString("str7518", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7519() As String
            Get
                Return ResourceManager.GetString("str7519", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7520() As String
            Get
                Return ResourceManager.GetString("str7520", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7521() As String
            Get
                Return ResourceManager.GetString("str7521", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7522() As String
            Get
                Return ResourceManager.GetString("str7522", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7523() As String
            Get
                Return ResourceManager.GetString("str7523", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7524() As String
            Get
                Return ResourceManager.GetString("str7524", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7525() As String
            Get
                Return ResourceManager.GetString("str7525", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7526() As String
            Get
                Return ResourceManager.GetString("str7526", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7527() As String
            Get
                Return ResourceManager.GetString("str7527", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7528() As String
            Get
                Return ResourceManager.GetString("str7528", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7529() As String
            Get
                Return ResourceManager.GetString("str7529", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7530() As String
            Get
                Return ResourceManager.GetString("str7530", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7531() As String
            Get
                Return ResourceManager.GetString("str7531", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7532() As String
            Get
                Return ResourceManager.GetString("str7532", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7533() As String
            Get
                Return ResourceManager.GetString("str7533", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7534() As String
            Get
                Return ResourceManager.GetString("str7534", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7535() As String
            Get
                Return ResourceManager.GetString("str7535", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7536() As String
            Get
                Return ResourceManager.GetString("str7536", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7537() As String
            Get
                Return ResourceManager.GetString("str7537", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7538() As String
            Get
                Return ResourceManager.GetString("str7538", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7539() As String
            Get
                Return ResourceManager.GetString("str7539", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7540() As String
            Get
                Return ResourceManager.GetString("str7540", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7541() As String
            Get
                Return ResourceManager.GetString("str7541", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7542() As String
            Get
                Return ResourceManager.GetString("str7542", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7543() As String
            Get
                Return ResourceManager.GetString("str7543", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7544() As String
            Get
                Return ResourceManager.GetString("str7544", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7545() As String
            Get
                Return ResourceManager.GetString("str7545", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7546() As String
            Get
                Return ResourceManager.GetString("str7546", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7547() As String
            Get
                Return ResourceManager.GetString("str7547", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7548() As String
            Get
                Return ResourceManager.GetString("str7548", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7549() As String
            Get
                Return ResourceManager.GetString("str7549", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7550() As String
            Get
                Return ResourceManager.GetString("str7550", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7551() As String
            Get
                Return ResourceManager.GetString("str7551", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7552() As String
            Get
                Return ResourceManager.GetString("str7552", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7553() As String
            Get
                Return ResourceManager.GetString("str7553", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7554() As String
            Get
                Return ResourceManager.GetString("str7554", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7555() As String
            Get
                Return ResourceManager.GetString("str7555", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7556() As String
            Get
                Return ResourceManager.GetString("str7556", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7557() As String
            Get
                Return ResourceManager.GetString("str7557", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7558() As String
            Get
                Return ResourceManager.GetString("str7558", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7559() As String
            Get
                Return ResourceManager.GetString("str7559", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7560() As String
            Get
                Return ResourceManager.GetString("str7560", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7561() As String
            Get
                Return ResourceManager.GetString("str7561", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7562() As String
            Get
                Return ResourceManager.GetString("str7562", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7563() As String
            Get
                Return ResourceManager.GetString("str7563", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7564() As String
            Get
                Return ResourceManager.GetString("str7564", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7565() As String
            Get
                Return ResourceManager.GetString("str7565", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7566() As String
            Get
                Return ResourceManager.GetString("str7566", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7567() As String
            Get
                Return ResourceManager.GetString("str7567", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7568() As String
            Get
                Return ResourceManager.GetString("str7568", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7569() As String
            Get
                Return ResourceManager.GetString("str7569", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7570() As String
            Get
                Return ResourceManager.GetString("str7570", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7571() As String
            Get
                Return ResourceManager.GetString("str7571", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7572() As String
            Get
                Return ResourceManager.GetString("str7572", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7573() As String
            Get
                Return ResourceManager.GetString("str7573", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7574() As String
            Get
                Return ResourceManager.GetString("str7574", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7575() As String
            Get
                Return ResourceManager.GetString("str7575", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7576() As String
            Get
                Return ResourceManager.GetString("str7576", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7577() As String
            Get
                Return ResourceManager.GetString("str7577", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7578() As String
            Get
                Return ResourceManager.GetString("str7578", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7579() As String
            Get
                Return ResourceManager.GetString("str7579", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7580() As String
            Get
                Return ResourceManager.GetString("str7580", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7581() As String
            Get
                Return ResourceManager.GetString("str7581", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7582() As String
            Get
                Return ResourceManager.GetString("str7582", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7583() As String
            Get
                Return ResourceManager.GetString("str7583", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7584() As String
            Get
                Return ResourceManager.GetString("str7584", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7585() As String
            Get
                Return ResourceManager.GetString("str7585", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7586() As String
            Get
                Return ResourceManager.GetString("str7586", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7587() As String
            Get
                Return ResourceManager.GetString("str7587", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7588() As String
            Get
                Return ResourceManager.GetString("str7588", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7589() As String
            Get
                Return ResourceManager.GetString("str7589", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7590() As String
            Get
                Return ResourceManager.GetString("str7590", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7591() As String
            Get
                Return ResourceManager.GetString("str7591", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7592() As String
            Get
                Return ResourceManager.GetString("str7592", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7593() As String
            Get
                Return ResourceManager.GetString("str7593", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7594() As String
            Get
                Return ResourceManager.GetString("str7594", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7595() As String
            Get
                Return ResourceManager.GetString("str7595", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7596() As String
            Get
                Return ResourceManager.GetString("str7596", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7597() As String
            Get
                Return ResourceManager.GetString("str7597", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7598() As String
            Get
                Return ResourceManager.GetString("str7598", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7599() As String
            Get
                Return ResourceManager.GetString("str7599", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str760() As String
            Get
                Return ResourceManager.GetString("str760", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7600() As String
            Get
                Return ResourceManager.GetString("str7600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7601() As String
            Get
                Return ResourceManager.GetString("str7601", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7602() As String
            Get
                Return ResourceManager.GetString("str7602", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7603() As String
            Get
                Return ResourceManager.GetString("str7603", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
