Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property str20402() As String
            Get
                Return ResourceManager.GetString("str20402", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20403() As String
            Get
                Return ResourceManager.GetString("str20403", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20404() As String
            Get
                Return ResourceManager.GetString("str20404", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20405() As String
            Get
                Return ResourceManager.GetString("str20405", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20406() As String
            Get
                Return ResourceManager.GetString("str20406", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20407() As String
            Get
                Return ResourceManager.GetString("str20407", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2050() As String
            Get
                Return ResourceManager.GetString("str2050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2060() As String
            Get
                Return ResourceManager.GetString("str2060", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20600() As String
            Get
                Return ResourceManager.GetString("str20600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20601() As String
            Get
                Return ResourceManager.GetString("str20601", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20602() As String
            Get
                Return ResourceManager.GetString("str20602", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20603() As String
            Get
                Return ResourceManager.GetString("str20603", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20604() As String
            Get
                Return ResourceManager.GetString("str20604", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20605() As String
            Get
                Return ResourceManager.GetString("str20605", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20606() As String
            Get
                Return ResourceManager.GetString("str20606", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20607() As String
            Get
                Return ResourceManager.GetString("str20607", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20608() As String
            Get
                Return ResourceManager.GetString("str20608", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20609() As String
            Get
                Return ResourceManager.GetString("str20609", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20610() As String
            Get
                Return ResourceManager.GetString("str20610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20611() As String
            Get
                Return ResourceManager.GetString("str20611", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20612() As String
            Get
                Return ResourceManager.GetString("str20612", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20613() As String
            Get
                Return ResourceManager.GetString("str20613", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20614() As String
            Get
                Return ResourceManager.GetString("str20614", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20615() As String
            Get
                Return ResourceManager.GetString("str20615", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20616() As String
            Get
                Return ResourceManager.GetString("str20616", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20617() As String
            Get
                Return ResourceManager.GetString("str20617", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20618() As String
            Get
                Return ResourceManager.GetString("str20618", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20619() As String
            Get
                Return ResourceManager.GetString("str20619", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20620() As String
            Get
                Return ResourceManager.GetString("str20620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20621() As String
            Get
                Return ResourceManager.GetString("str20621", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20622() As String
            Get
                Return ResourceManager.GetString("str20622", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20623() As String
            Get
                Return ResourceManager.GetString("str20623", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20624() As String
            Get
                Return ResourceManager.GetString("str20624", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20625() As String
            Get
                Return ResourceManager.GetString("str20625", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20626() As String
            Get
                Return ResourceManager.GetString("str20626", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20627() As String
            Get
                Return ResourceManager.GetString("str20627", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20628() As String
            Get
                Return ResourceManager.GetString("str20628", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20629() As String
            Get
                Return ResourceManager.GetString("str20629", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20630() As String
            Get
                Return ResourceManager.GetString("str20630", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20631() As String
            Get
                Return ResourceManager.GetString("str20631", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20632() As String
            Get
                Return ResourceManager.GetString("str20632", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20633() As String
            Get
                Return ResourceManager.GetString("str20633", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20634() As String
            Get
                Return ResourceManager.GetString("str20634", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20635() As String
            Get
                Return ResourceManager.GetString("str20635", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20636() As String
            Get
                Return ResourceManager.GetString("str20636", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20637() As String
            Get
                Return ResourceManager.GetString("str20637", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20638() As String
            Get
                Return ResourceManager.GetString("str20638", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20639() As String
            Get
                Return ResourceManager.GetString("str20639", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20640() As String
            Get
                Return ResourceManager.GetString("str20640", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20641() As String
            Get
                Return ResourceManager.GetString("str20641", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20642() As String
            Get
                Return ResourceManager.GetString("str20642", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20643() As String
            Get
                Return ResourceManager.GetString("str20643", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20644() As String
            Get
                Return ResourceManager.GetString("str20644", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20645() As String
            Get
                Return ResourceManager.GetString("str20645", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20646() As String
            Get
                Return ResourceManager.GetString("str20646", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20647() As String
            Get
                Return ResourceManager.GetString("str20647", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20648() As String
            Get
                Return ResourceManager.GetString("str20648", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20649() As String
            Get
                Return ResourceManager.GetString("str20649", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20650() As String
            Get
                Return ResourceManager.GetString("str20650", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20651() As String
            Get
                Return ResourceManager.GetString("str20651", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20652() As String
            Get
                Return ResourceManager.GetString("str20652", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20653() As String
            Get
                Return ResourceManager.GetString("str20653", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20654() As String
            Get
                Return ResourceManager.GetString("str20654", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20655() As String
            Get
                Return ResourceManager.GetString("str20655", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20656() As String
            Get
                Return ResourceManager.GetString("str20656", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20657() As String
            Get
                Return ResourceManager.GetString("str20657", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20658() As String
            Get
                Return ResourceManager.GetString("str20658", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20659() As String
            Get
                Return ResourceManager.GetString("str20659", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20660() As String
            Get
                Return ResourceManager.GetString("str20660", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20661() As String
            Get
                Return ResourceManager.GetString("str20661", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20662() As String
            Get
                Return ResourceManager.GetString("str20662", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20663() As String
            Get
                Return ResourceManager.GetString("str20663", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20664() As String
            Get
                Return ResourceManager.GetString("str20664", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20665() As String
            Get
                Return ResourceManager.GetString("str20665", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20666() As String
            Get
                Return ResourceManager.GetString("str20666", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20667() As String
            Get
                Return ResourceManager.GetString("str20667", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20668() As String
            Get
                Return ResourceManager.GetString("str20668", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20669() As String
            Get
                Return ResourceManager.GetString("str20669", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20670() As String
            Get
                Return ResourceManager.GetString("str20670", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20671() As String
            Get
                Return ResourceManager.GetString("str20671", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20672() As String
            Get
                Return ResourceManager.GetString("str20672", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20673() As String
            Get
                Return ResourceManager.GetString("str20673", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20674() As String
            Get
                Return ResourceManager.GetString("str20674", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20675() As String
            Get
                Return ResourceManager.GetString("str20675", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20676() As String
            Get
                Return ResourceManager.GetString("str20676", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20677() As String
            Get
                Return ResourceManager.GetString("str20677", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20678() As String
            Get
                Return ResourceManager.GetString("str20678", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20679() As String
            Get
                Return ResourceManager.GetString("str20679", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20680() As String
            Get
                Return ResourceManager.GetString("str20680", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20681() As String
            Get
                Return ResourceManager.GetString("str20681", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20682() As String
            Get
                Return ResourceManager.GetString("str20682", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20683() As String
            Get
                Return ResourceManager.GetString("str20683", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20684() As String
            Get
                Return ResourceManager.GetString("str20684", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20685() As String
            Get
                Return ResourceManager.GetString("str20685", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20686() As String
            Get
                Return ResourceManager.GetString("str20686", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20687() As String
            Get
                Return ResourceManager.GetString("str20687", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20688() As String
            Get
                Return ResourceManager.GetString("str20688", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20689() As String
            Get
                Return ResourceManager.GetString("str20689", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20690() As String
            Get
                Return ResourceManager.GetString("str20690", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20691() As String
            Get
                Return ResourceManager.GetString("str20691", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20692() As String
            Get
                Return ResourceManager.GetString("str20692", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20693() As String
            Get
                Return ResourceManager.GetString("str20693", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20694() As String
            Get
                Return ResourceManager.GetString("str20694", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20695() As String
            Get
                Return ResourceManager.GetString("str20695", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2070() As String
            Get
                Return ResourceManager.GetString("str2070", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2080() As String
            Get
                Return ResourceManager.GetString("str2080", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20800() As String
            Get
                Return ResourceManager.GetString("str20800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20801() As String
            Get
                Return ResourceManager.GetString("str20801", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20802() As String
            Get
                Return ResourceManager.GetString("str20802", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2090() As String
            Get
                Return ResourceManager.GetString("str2090", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str210() As String
            Get
                Return ResourceManager.GetString("str210", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2100() As String
            Get
                Return ResourceManager.GetString("str2100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21000() As String
            Get
                Return ResourceManager.GetString("str21000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2110() As String
            Get
                Return ResourceManager.GetString("str2110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2120() As String
            Get
                Return ResourceManager.GetString("str2120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21200() As String
            Get
                Return ResourceManager.GetString("str21200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21201() As String
            Get
                Return ResourceManager.GetString("str21201", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21202() As String
            Get
                Return ResourceManager.GetString("str21202", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21203() As String
            Get
                Return ResourceManager.GetString("str21203", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21204() As String
            Get
                Return ResourceManager.GetString("str21204", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21205() As String
            Get
                Return ResourceManager.GetString("str21205", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21206() As String
            Get
                Return ResourceManager.GetString("str21206", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2130() As String
            Get
                Return ResourceManager.GetString("str2130", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2140() As String
            Get
                Return ResourceManager.GetString("str2140", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2150() As String
            Get
                Return ResourceManager.GetString("str2150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2160() As String
            Get
                Return ResourceManager.GetString("str2160", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21600() As String
            Get
                Return ResourceManager.GetString("str21600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21601() As String
            Get
                Return ResourceManager.GetString("str21601", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21602() As String
            Get
                Return ResourceManager.GetString("str21602", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21603() As String
            Get
                Return ResourceManager.GetString("str21603", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21604() As String
            Get
                Return ResourceManager.GetString("str21604", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21605() As String
            Get
                Return ResourceManager.GetString("str21605", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21606() As String
            Get
                Return ResourceManager.GetString("str21606", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21607() As String
            Get
                Return ResourceManager.GetString("str21607", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21608() As String
            Get
                Return ResourceManager.GetString("str21608", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21609() As String
            Get
                Return ResourceManager.GetString("str21609", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21610() As String
            Get
                Return ResourceManager.GetString("str21610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21611() As String
            Get
                Return ResourceManager.GetString("str21611", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21612() As String
            Get
                Return ResourceManager.GetString("str21612", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21613() As String
            Get
                Return ResourceManager.GetString("str21613", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21614() As String
            Get
                Return ResourceManager.GetString("str21614", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21615() As String
            Get
                Return ResourceManager.GetString("str21615", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21616() As String
            Get
                Return ResourceManager.GetString("str21616", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21617() As String
            Get
                Return ResourceManager.GetString("str21617", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21618() As String
            Get
                Return ResourceManager.GetString("str21618", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21619() As String
            Get
                Return ResourceManager.GetString("str21619", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21620() As String
            Get
                Return ResourceManager.GetString("str21620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21621() As String
            Get
                Return ResourceManager.GetString("str21621", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21622() As String
            Get
                Return ResourceManager.GetString("str21622", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21623() As String
            Get
                Return ResourceManager.GetString("str21623", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21624() As String
            Get
                Return ResourceManager.GetString("str21624", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21625() As String
            Get
                Return ResourceManager.GetString("str21625", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2170() As String
            Get
                Return ResourceManager.GetString("str2170", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2180() As String
            Get
                Return ResourceManager.GetString("str2180", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21800() As String
            Get
                Return ResourceManager.GetString("str21800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21801() As String
            Get
                Return ResourceManager.GetString("str21801", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21802() As String
            Get
                Return ResourceManager.GetString("str21802", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21803() As String
            Get
                Return ResourceManager.GetString("str21803", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21804() As String
            Get
                Return ResourceManager.GetString("str21804", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21805() As String
            Get
                Return ResourceManager.GetString("str21805", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21806() As String
            Get
                Return ResourceManager.GetString("str21806", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21807() As String
            Get
                Return ResourceManager.GetString("str21807", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21808() As String
            Get
                Return ResourceManager.GetString("str21808", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21809() As String
            Get
                Return ResourceManager.GetString("str21809", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21810() As String
            Get
                Return ResourceManager.GetString("str21810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21811() As String
            Get
                Return ResourceManager.GetString("str21811", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21812() As String
            Get
                Return ResourceManager.GetString("str21812", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21813() As String
            Get
                Return ResourceManager.GetString("str21813", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21814() As String
            Get
                Return ResourceManager.GetString("str21814", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21815() As String
            Get
                Return ResourceManager.GetString("str21815", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21816() As String
            Get
                Return ResourceManager.GetString("str21816", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21817() As String
            Get
                Return ResourceManager.GetString("str21817", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21818() As String
            Get
                Return ResourceManager.GetString("str21818", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21819() As String
            Get
                Return ResourceManager.GetString("str21819", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21820() As String
            Get
                Return ResourceManager.GetString("str21820", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21821() As String
            Get
                Return ResourceManager.GetString("str21821", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21822() As String
            Get
                Return ResourceManager.GetString("str21822", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21823() As String
            Get
                Return ResourceManager.GetString("str21823", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21824() As String
            Get
                Return ResourceManager.GetString("str21824", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21825() As String
            Get
                Return ResourceManager.GetString("str21825", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2190() As String
            Get
                Return ResourceManager.GetString("str2190", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str220() As String
            Get
                Return ResourceManager.GetString("str220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2200() As String
            Get
                Return ResourceManager.GetString("str2200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22000() As String
            Get
                Return ResourceManager.GetString("str22000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22001() As String
            Get
                Return ResourceManager.GetString("str22001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22002() As String
            Get
                Return ResourceManager.GetString("str22002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22003() As String
            Get
                Return ResourceManager.GetString("str22003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22004() As String
            Get
                Return ResourceManager.GetString("str22004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22005() As String
            Get
                Return ResourceManager.GetString("str22005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22006() As String
            Get
                Return ResourceManager.GetString("str22006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22007() As String
            Get
                Return ResourceManager.GetString("str22007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22008() As String
            Get
                Return ResourceManager.GetString("str22008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22009() As String
            Get
                Return ResourceManager.GetString("str22009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22010() As String
            Get
                Return ResourceManager.GetString("str22010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22011() As String
            Get
                Return ResourceManager.GetString("str22011", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22012() As String
            Get
                Return ResourceManager.GetString("str22012", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22013() As String
            Get
                Return ResourceManager.GetString("str22013", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22014() As String
            Get
                Return ResourceManager.GetString("str22014", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22015() As String
            Get
                Return ResourceManager.GetString("str22015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22016() As String
            Get
                Return ResourceManager.GetString("str22016", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22017() As String
            Get
                Return ResourceManager.GetString("str22017", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2210() As String
            Get
                Return ResourceManager.GetString("str2210", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2220() As String
            Get
                Return ResourceManager.GetString("str2220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2221() As String
            Get
                Return ResourceManager.GetString("str2221", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2230() As String
            Get
                Return ResourceManager.GetString("str2230", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2240() As String
            Get
                Return ResourceManager.GetString("str2240", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2250() As String
            Get
                Return ResourceManager.GetString("str2250", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22500() As String
            Get
                Return ResourceManager.GetString("str22500", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22501() As String
            Get
                Return ResourceManager.GetString("str22501", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22502() As String
            Get
                Return ResourceManager.GetString("str22502", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22503() As String
            Get
                Return ResourceManager.GetString("str22503", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22504() As String
            Get
                Return ResourceManager.GetString("str22504", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22505() As String
            Get
                Return ResourceManager.GetString("str22505", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22506() As String
            Get
                Return ResourceManager.GetString("str22506", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22507() As String
            Get
                Return ResourceManager.GetString("str22507", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22508() As String
            Get
                Return ResourceManager.GetString("str22508", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22509() As String
            Get
                Return ResourceManager.GetString("str22509", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22510() As String
            Get
                Return ResourceManager.GetString("str22510", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22511() As String
            Get
                Return ResourceManager.GetString("str22511", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22512() As String
            Get
                Return ResourceManager.GetString("str22512", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22513() As String
            Get
                Return ResourceManager.GetString("str22513", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22514() As String
            Get
                Return ResourceManager.GetString("str22514", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22515() As String
            Get
                Return ResourceManager.GetString("str22515", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22516() As String
            Get
                Return ResourceManager.GetString("str22516", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22517() As String
            Get
                Return ResourceManager.GetString("str22517", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22518() As String
            Get
                Return ResourceManager.GetString("str22518", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22519() As String
            Get
                Return ResourceManager.GetString("str22519", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22520() As String
            Get
                Return ResourceManager.GetString("str22520", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22521() As String
            Get
                Return ResourceManager.GetString("str22521", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22522() As String
            Get
                Return ResourceManager.GetString("str22522", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22523() As String
            Get
                Return ResourceManager.GetString("str22523", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22524() As String
            Get
                Return ResourceManager.GetString("str22524", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22525() As String
            Get
                Return ResourceManager.GetString("str22525", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22526() As String
            Get
                Return ResourceManager.GetString("str22526", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22527() As String
            Get
                Return ResourceManager.GetString("str22527", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22528() As String
            Get
                Return ResourceManager.GetString("str22528", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22529() As String
            Get
                Return ResourceManager.GetString("str22529", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22530() As String
            Get
                Return ResourceManager.GetString("str22530", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22531() As String
            Get
                Return ResourceManager.GetString("str22531", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22532() As String
            Get
                Return ResourceManager.GetString("str22532", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22533() As String
            Get
                Return ResourceManager.GetString("str22533", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22534() As String
            Get
                Return ResourceManager.GetString("str22534", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22535() As String
            Get
                Return ResourceManager.GetString("str22535", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22536() As String
            Get
                Return ResourceManager.GetString("str22536", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22537() As String
            Get
                Return ResourceManager.GetString("str22537", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22538() As String
            Get
                Return ResourceManager.GetString("str22538", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22539() As String
            Get
                Return ResourceManager.GetString("str22539", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22540() As String
            Get
                Return ResourceManager.GetString("str22540", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22541() As String
            Get
                Return ResourceManager.GetString("str22541", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22542() As String
            Get
                Return ResourceManager.GetString("str22542", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22543() As String
            Get
                Return ResourceManager.GetString("str22543", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22544() As String
            Get
                Return ResourceManager.GetString("str22544", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22545() As String
            Get
                Return ResourceManager.GetString("str22545", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22546() As String
            Get
                Return ResourceManager.GetString("str22546", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22547() As String
            Get
                Return ResourceManager.GetString("str22547", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22548() As String
            Get
                Return ResourceManager.GetString("str22548", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22549() As String
            Get
                Return ResourceManager.GetString("str22549", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22550() As String
            Get
                Return ResourceManager.GetString("str22550", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22551() As String
            Get
                Return ResourceManager.GetString("str22551", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22552() As String
            Get
                Return ResourceManager.GetString("str22552", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22553() As String
            Get
                Return ResourceManager.GetString("str22553", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22554() As String
            Get
                Return ResourceManager.GetString("str22554", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22555() As String
            Get
                Return ResourceManager.GetString("str22555", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22556() As String
            Get
                Return ResourceManager.GetString("str22556", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22557() As String
            Get
                Return ResourceManager.GetString("str22557", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22558() As String
            Get
                Return ResourceManager.GetString("str22558", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22559() As String
            Get
                Return ResourceManager.GetString("str22559", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22560() As String
            Get
                Return ResourceManager.GetString("str22560", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22561() As String
            Get
                Return ResourceManager.GetString("str22561", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22562() As String
            Get
                Return ResourceManager.GetString("str22562", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22563() As String
            Get
                Return ResourceManager.GetString("str22563", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22564() As String
            Get
                Return ResourceManager.GetString("str22564", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22565() As String
            Get
                Return ResourceManager.GetString("str22565", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22566() As String
            Get
                Return ResourceManager.GetString("str22566", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22567() As String
            Get
                Return ResourceManager.GetString("str22567", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22568() As String
            Get
                Return ResourceManager.GetString("str22568", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22569() As String
            Get
                Return ResourceManager.GetString("str22569", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22570() As String
            Get
                Return ResourceManager.GetString("str22570", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22571() As String
            Get
                Return ResourceManager.GetString("str22571", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22572() As String
            Get
                Return ResourceManager.GetString("str22572", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22573() As String
            Get
                Return ResourceManager.GetString("str22573", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22574() As String
            Get
                Return ResourceManager.GetString("str22574", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22575() As String
            Get
                Return ResourceManager.GetString("str22575", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22576() As String
            Get
                Return ResourceManager.GetString("str22576", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22577() As String
            Get
                Return ResourceManager.GetString("str22577", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
