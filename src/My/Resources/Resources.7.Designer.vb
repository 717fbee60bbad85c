Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property str7604() As String
            Get
                Return ResourceManager.GetString("str7604", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7605() As String
            Get
                Return ResourceManager.GetString("str7605", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7606() As String
            Get
                Return ResourceManager.GetString("str7606", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7607() As String
            Get
                Return ResourceManager.GetString("str7607", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7608() As String
            Get
                Return ResourceManager.GetString("str7608", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7609() As String
            Get
                Return ResourceManager.GetString("str7609", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7610() As String
            Get
                Return ResourceManager.GetString("str7610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7611() As String
            Get
                Return ResourceManager.GetString("str7611", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7612() As String
            Get
                Return ResourceManager.GetString("str7612", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7613() As String
            Get
                Return ResourceManager.GetString("str7613", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7614() As String
            Get
                Return ResourceManager.GetString("str7614", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7615() As String
            Get
                Return ResourceManager.GetString("str7615", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7616() As String
            Get
                Return ResourceManager.GetString("str7616", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7617() As String
            Get
                Return ResourceManager.GetString("str7617", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7618() As String
            Get
                Return ResourceManager.GetString("str7618", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7619() As String
            Get
                Return ResourceManager.GetString("str7619", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7620() As String
            Get
                Return ResourceManager.GetString("str7620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7621() As String
            Get
                Return ResourceManager.GetString("str7621", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7622() As String
            Get
                Return ResourceManager.GetString("str7622", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7623() As String
            Get
                Return ResourceManager.GetString("str7623", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7624() As String
            Get
                Return ResourceManager.GetString("str7624", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7625() As String
            Get
                Return ResourceManager.GetString("str7625", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7626() As String
            Get
                Return ResourceManager.GetString("str7626", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7627() As String
            Get
                Return ResourceManager.GetString("str7627", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7628() As String
            Get
                Return ResourceManager.GetString("str7628", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7629() As String
            Get
                Return ResourceManager.GetString("str7629", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7630() As String
            Get
                Return ResourceManager.GetString("str7630", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str770() As String
            Get
                Return ResourceManager.GetString("str770", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7700() As String
            Get
                Return ResourceManager.GetString("str7700", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7710() As String
            Get
                Return ResourceManager.GetString("str7710", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7720() As String
            Get
                Return ResourceManager.GetString("str7720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7730() As String
            Get
                Return ResourceManager.GetString("str7730", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7740() As String
            Get
                Return ResourceManager.GetString("str7740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7750() As String
            Get
                Return ResourceManager.GetString("str7750", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str780() As String
            Get
                Return ResourceManager.GetString("str780", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str790() As String
            Get
                Return ResourceManager.GetString("str790", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str80() As String
            Get
                Return ResourceManager.GetString("str80", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str800() As String
            Get
                Return ResourceManager.GetString("str800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8000() As String
            Get
                Return ResourceManager.GetString("str8000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8010() As String
            Get
                Return ResourceManager.GetString("str8010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8020() As String
            Get
                Return ResourceManager.GetString("str8020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8030() As String
            Get
                Return ResourceManager.GetString("str8030", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8040() As String
            Get
                Return ResourceManager.GetString("str8040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8050() As String
            Get
                Return ResourceManager.GetString("str8050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8060() As String
            Get
                Return ResourceManager.GetString("str8060", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8070() As String
            Get
                Return ResourceManager.GetString("str8070", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8080() As String
            Get
                Return ResourceManager.GetString("str8080", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8090() As String
            Get
                Return ResourceManager.GetString("str8090", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str810() As String
            Get
                Return ResourceManager.GetString("str810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8100() As String
            Get
                Return ResourceManager.GetString("str8100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str811() As String
            Get
                Return ResourceManager.GetString("str811", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8110() As String
            Get
                Return ResourceManager.GetString("str8110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8120() As String
            Get
                Return ResourceManager.GetString("str8120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8130() As String
            Get
                Return ResourceManager.GetString("str8130", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8140() As String
            Get
                Return ResourceManager.GetString("str8140", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8150() As String
            Get
                Return ResourceManager.GetString("str8150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str8160() As String
            Get
                Return ResourceManager.GetString("str8160", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str820() As String
            Get
                Return ResourceManager.GetString("str820", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str830() As String
            Get
                Return ResourceManager.GetString("str830", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str840() As String
            Get
                Return ResourceManager.GetString("str840", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str850() As String
            Get
                Return ResourceManager.GetString("str850", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str860() As String
            Get
                Return ResourceManager.GetString("str860", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str870() As String
            Get
                Return ResourceManager.GetString("str870", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str871() As String
            Get
                Return ResourceManager.GetString("str871", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str880() As String
            Get
                Return ResourceManager.GetString("str880", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str890() As String
            Get
                Return ResourceManager.GetString("str890", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str90() As String
            Get
                Return ResourceManager.GetString("str90", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str900() As String
            Get
                Return ResourceManager.GetString("str900", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str910() As String
            Get
                Return ResourceManager.GetString("str910", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str911() As String
            Get
                Return ResourceManager.GetString("str911", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str912() As String
            Get
                Return ResourceManager.GetString("str912", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str920() As String
            Get
                Return ResourceManager.GetString("str920", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str930() As String
            Get
                Return ResourceManager.GetString("str930", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str940() As String
            Get
                Return ResourceManager.GetString("str940", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str950() As String
            Get
                Return ResourceManager.GetString("str950", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str960() As String
            Get
                Return ResourceManager.GetString("str960", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str970() As String
            Get
                Return ResourceManager.GetString("str970", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str980() As String
            Get
                Return ResourceManager.GetString("str980", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str990() As String
            Get
                Return ResourceManager.GetString("str990", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str991() As String
            Get
                Return ResourceManager.GetString("str991", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
