Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Friend Module Resources

        Friend ReadOnly Property str18860() As String
            Get
                Return ResourceManager.GetString("str18860", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18870() As String
            Get
                Return ResourceManager.GetString("str18870", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18880() As String
            Get
                Return ResourceManager.GetString("str18880", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18890() As String
            Get
                Return ResourceManager.GetString("str18890", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1890() As String
            Get
                Return ResourceManager.GetString("str1890", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18900() As String
            Get
                Return ResourceManager.GetString("str18900", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18910() As String
            Get
                Return ResourceManager.GetString("str18910", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18920() As String
            Get
                Return ResourceManager.GetString("str18920", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18921() As String
            Get
                Return ResourceManager.GetString("str18921", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18922() As String
            Get
                Return ResourceManager.GetString("str18922", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18923() As String
            Get
                Return ResourceManager.GetString("str18923", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18924() As String
            Get
                Return ResourceManager.GetString("str18924", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18925() As String
            Get
                Return ResourceManager.GetString("str18925", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18926() As String
            Get
                Return ResourceManager.GetString("str18926", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18930() As String
            Get
                Return ResourceManager.GetString("str18930", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18940() As String
            Get
                Return ResourceManager.GetString("str18940", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18950() As String
            Get
                Return ResourceManager.GetString("str18950", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18960() As String
            Get
                Return ResourceManager.GetString("str18960", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18961() As String
            Get
                Return ResourceManager.GetString("str18961", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18962() As String
            Get
                Return ResourceManager.GetString("str18962", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18963() As String
            Get
                Return ResourceManager.GetString("str18963", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18970() As String
            Get
                Return ResourceManager.GetString("str18970", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18980() As String
            Get
                Return ResourceManager.GetString("str18980", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18990() As String
            Get
                Return ResourceManager.GetString("str18990", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18991() As String
            Get
                Return ResourceManager.GetString("str18991", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18992() As String
            Get
                Return ResourceManager.GetString("str18992", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18993() As String
            Get
                Return ResourceManager.GetString("str18993", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18994() As String
            Get
                Return ResourceManager.GetString("str18994", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18995() As String
            Get
                Return ResourceManager.GetString("str18995", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18996() As String
            Get
                Return ResourceManager.GetString("str18996", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18997() As String
            Get
                Return ResourceManager.GetString("str18997", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18998() As String
            Get
                Return ResourceManager.GetString("str18998", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str190() As String
            Get
                Return ResourceManager.GetString("str190", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1900() As String
            Get
                Return ResourceManager.GetString("str1900", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19000() As String
            Get
                Return ResourceManager.GetString("str19000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19001() As String
            Get
                Return ResourceManager.GetString("str19001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19002() As String
            Get
                Return ResourceManager.GetString("str19002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19003() As String
            Get
                Return ResourceManager.GetString("str19003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19004() As String
            Get
                Return ResourceManager.GetString("str19004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19005() As String
            Get
                Return ResourceManager.GetString("str19005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19006() As String
            Get
                Return ResourceManager.GetString("str19006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19007() As String
            Get
                Return ResourceManager.GetString("str19007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19008() As String
            Get
                Return ResourceManager.GetString("str19008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1901() As String
            Get
                Return ResourceManager.GetString("str1901", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19010() As String
            Get
                Return ResourceManager.GetString("str19010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19011() As String
            Get
                Return ResourceManager.GetString("str19011", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19012() As String
            Get
                Return ResourceManager.GetString("str19012", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19013() As String
            Get
                Return ResourceManager.GetString("str19013", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19014() As String
            Get
                Return ResourceManager.GetString("str19014", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19015() As String
            Get
                Return ResourceManager.GetString("str19015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19016() As String
            Get
                Return ResourceManager.GetString("str19016", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19017() As String
            Get
                Return ResourceManager.GetString("str19017", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19018() As String
            Get
                Return ResourceManager.GetString("str19018", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19019() As String
            Get
                Return ResourceManager.GetString("str19019", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19020() As String
            Get
                Return ResourceManager.GetString("str19020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19021() As String
            Get
                Return ResourceManager.GetString("str19021", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19022() As String
            Get
                Return ResourceManager.GetString("str19022", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19023() As String
            Get
                Return ResourceManager.GetString("str19023", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19024() As String
            Get
                Return ResourceManager.GetString("str19024", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19025() As String
            Get
                Return ResourceManager.GetString("str19025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19026() As String
            Get
                Return ResourceManager.GetString("str19026", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19027() As String
            Get
                Return ResourceManager.GetString("str19027", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19028() As String
            Get
                Return ResourceManager.GetString("str19028", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19029() As String
            Get
                Return ResourceManager.GetString("str19029", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19030() As String
            Get
                Return ResourceManager.GetString("str19030", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19040() As String
            Get
                Return ResourceManager.GetString("str19040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19050() As String
            Get
                Return ResourceManager.GetString("str19050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19060() As String
            Get
                Return ResourceManager.GetString("str19060", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19070() As String
            Get
                Return ResourceManager.GetString("str19070", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19080() As String
            Get
                Return ResourceManager.GetString("str19080", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19090() As String
            Get
                Return ResourceManager.GetString("str19090", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1910() As String
            Get
                Return ResourceManager.GetString("str1910", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19100() As String
            Get
                Return ResourceManager.GetString("str19100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19101() As String
            Get
                Return ResourceManager.GetString("str19101", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1911() As String
            Get
                Return ResourceManager.GetString("str1911", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19110() As String
            Get
                Return ResourceManager.GetString("str19110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1912() As String
            Get
                Return ResourceManager.GetString("str1912", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19120() As String
            Get
                Return ResourceManager.GetString("str19120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19130() As String
            Get
                Return ResourceManager.GetString("str19130", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19140() As String
            Get
                Return ResourceManager.GetString("str19140", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19141() As String
            Get
                Return ResourceManager.GetString("str19141", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19150() As String
            Get
                Return ResourceManager.GetString("str19150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19160() As String
            Get
                Return ResourceManager.GetString("str19160", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19170() As String
            Get
                Return ResourceManager.GetString("str19170", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19180() As String
            Get
                Return ResourceManager.GetString("str19180", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19190() As String
            Get
                Return ResourceManager.GetString("str19190", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1920() As String
            Get
                Return ResourceManager.GetString("str1920", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19200() As String
            Get
                Return ResourceManager.GetString("str19200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19210() As String
            Get
                Return ResourceManager.GetString("str19210", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19220() As String
            Get
                Return ResourceManager.GetString("str19220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19230() As String
            Get
                Return ResourceManager.GetString("str19230", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19240() As String
            Get
                Return ResourceManager.GetString("str19240", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19250() As String
            Get
                Return ResourceManager.GetString("str19250", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19260() As String
            Get
                Return ResourceManager.GetString("str19260", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19270() As String
            Get
                Return ResourceManager.GetString("str19270", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19280() As String
            Get
                Return ResourceManager.GetString("str19280", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19290() As String
            Get
                Return ResourceManager.GetString("str19290", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1930() As String
            Get
                Return ResourceManager.GetString("str1930", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19300() As String
            Get
                Return ResourceManager.GetString("str19300", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19310() As String
            Get
                Return ResourceManager.GetString("str19310", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19320() As String
            Get
                Return ResourceManager.GetString("str19320", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19330() As String
            Get
                Return ResourceManager.GetString("str19330", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19340() As String
            Get
                Return ResourceManager.GetString("str19340", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19350() As String
            Get
                Return ResourceManager.GetString("str19350", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19360() As String
            Get
                Return ResourceManager.GetString("str19360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19370() As String
            Get
                Return ResourceManager.GetString("str19370", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19380() As String
            Get
                Return ResourceManager.GetString("str19380", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19390() As String
            Get
                Return ResourceManager.GetString("str19390", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1940() As String
            Get
                Return ResourceManager.GetString("str1940", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19400() As String
            Get
                Return ResourceManager.GetString("str19400", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19401() As String
            Get
                Return ResourceManager.GetString("str19401", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19402() As String
            Get
                Return ResourceManager.GetString("str19402", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19410() As String
            Get
                Return ResourceManager.GetString("str19410", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19420() As String
            Get
                Return ResourceManager.GetString("str19420", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19430() As String
            Get
                Return ResourceManager.GetString("str19430", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19440() As String
            Get
                Return ResourceManager.GetString("str19440", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19450() As String
            Get
                Return ResourceManager.GetString("str19450", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19460() As String
            Get
                Return ResourceManager.GetString("str19460", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19470() As String
            Get
                Return ResourceManager.GetString("str19470", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19480() As String
            Get
                Return ResourceManager.GetString("str19480", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19490() As String
            Get
                Return ResourceManager.GetString("str19490", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1950() As String
            Get
                Return ResourceManager.GetString("str1950", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19500() As String
            Get
                Return ResourceManager.GetString("str19500", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19501() As String
            Get
                Return ResourceManager.GetString("str19501", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19502() As String
            Get
                Return ResourceManager.GetString("str19502", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19503() As String
            Get
                Return ResourceManager.GetString("str19503", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19504() As String
            Get
                Return ResourceManager.GetString("str19504", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19510() As String
            Get
                Return ResourceManager.GetString("str19510", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19520() As String
            Get
                Return ResourceManager.GetString("str19520", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19530() As String
            Get
                Return ResourceManager.GetString("str19530", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19540() As String
            Get
                Return ResourceManager.GetString("str19540", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19550() As String
            Get
                Return ResourceManager.GetString("str19550", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19560() As String
            Get
                Return ResourceManager.GetString("str19560", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19570() As String
            Get
                Return ResourceManager.GetString("str19570", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19580() As String
            Get
                Return ResourceManager.GetString("str19580", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19590() As String
            Get
                Return ResourceManager.GetString("str19590", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1960() As String
            Get
                Return ResourceManager.GetString("str1960", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19600() As String
            Get
                Return ResourceManager.GetString("str19600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1961() As String
            Get
                Return ResourceManager.GetString("str1961", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19610() As String
            Get
                Return ResourceManager.GetString("str19610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1962() As String
            Get
                Return ResourceManager.GetString("str1962", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19620() As String
            Get
                Return ResourceManager.GetString("str19620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1963() As String
            Get
                Return ResourceManager.GetString("str1963", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19630() As String
            Get
                Return ResourceManager.GetString("str19630", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1964() As String
            Get
                Return ResourceManager.GetString("str1964", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19640() As String
            Get
                Return ResourceManager.GetString("str19640", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1965() As String
            Get
                Return ResourceManager.GetString("str1965", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19650() As String
            Get
                Return ResourceManager.GetString("str19650", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1966() As String
            Get
                Return ResourceManager.GetString("str1966", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19660() As String
            Get
                Return ResourceManager.GetString("str19660", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1967() As String
            Get
                Return ResourceManager.GetString("str1967", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19670() As String
            Get
                Return ResourceManager.GetString("str19670", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19680() As String
            Get
                Return ResourceManager.GetString("str19680", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19690() As String
            Get
                Return ResourceManager.GetString("str19690", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1970() As String
            Get
                Return ResourceManager.GetString("str1970", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19700() As String
            Get
                Return ResourceManager.GetString("str19700", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19710() As String
            Get
                Return ResourceManager.GetString("str19710", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19711() As String
            Get
                Return ResourceManager.GetString("str19711", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19720() As String
            Get
                Return ResourceManager.GetString("str19720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19721() As String
            Get
                Return ResourceManager.GetString("str19721", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19730() As String
            Get
                Return ResourceManager.GetString("str19730", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19740() As String
            Get
                Return ResourceManager.GetString("str19740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19750() As String
            Get
                Return ResourceManager.GetString("str19750", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19760() As String
            Get
                Return ResourceManager.GetString("str19760", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19770() As String
            Get
                Return ResourceManager.GetString("str19770", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19780() As String
            Get
                Return ResourceManager.GetString("str19780", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19790() As String
            Get
                Return ResourceManager.GetString("str19790", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1980() As String
            Get
                Return ResourceManager.GetString("str1980", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19800() As String
            Get
                Return ResourceManager.GetString("str19800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19810() As String
            Get
                Return ResourceManager.GetString("str19810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19820() As String
            Get
                Return ResourceManager.GetString("str19820", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19830() As String
            Get
                Return ResourceManager.GetString("str19830", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19840() As String
            Get
                Return ResourceManager.GetString("str19840", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19850() As String
            Get
                Return ResourceManager.GetString("str19850", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19851() As String
            Get
                Return ResourceManager.GetString("str19851", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19860() As String
            Get
                Return ResourceManager.GetString("str19860", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19870() As String
            Get
                Return ResourceManager.GetString("str19870", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19880() As String
            Get
                Return ResourceManager.GetString("str19880", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19890() As String
            Get
                Return ResourceManager.GetString("str19890", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1990() As String
            Get
                Return ResourceManager.GetString("str1990", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19900() As String
            Get
                Return ResourceManager.GetString("str19900", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19901() As String
            Get
                Return ResourceManager.GetString("str19901", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19902() As String
            Get
                Return ResourceManager.GetString("str19902", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19903() As String
            Get
                Return ResourceManager.GetString("str19903", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19904() As String
            Get
                Return ResourceManager.GetString("str19904", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19905() As String
            Get
                Return ResourceManager.GetString("str19905", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19906() As String
            Get
                Return ResourceManager.GetString("str19906", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19907() As String
            Get
                Return ResourceManager.GetString("str19907", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19908() As String
            Get
                Return ResourceManager.GetString("str19908", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19909() As String
            Get
                Return ResourceManager.GetString("str19909", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19910() As String
            Get
                Return ResourceManager.GetString("str19910", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19911() As String
            Get
                Return ResourceManager.GetString("str19911", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19912() As String
            Get
                Return ResourceManager.GetString("str19912", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19913() As String
            Get
                Return ResourceManager.GetString("str19913", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19914() As String
            Get
                Return ResourceManager.GetString("str19914", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19915() As String
            Get
                Return ResourceManager.GetString("str19915", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19920() As String
            Get
                Return ResourceManager.GetString("str19920", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19921() As String
            Get
                Return ResourceManager.GetString("str19921", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19922() As String
            Get
                Return ResourceManager.GetString("str19922", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19923() As String
            Get
                Return ResourceManager.GetString("str19923", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19924() As String
            Get
                Return ResourceManager.GetString("str19924", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19925() As String
            Get
                Return ResourceManager.GetString("str19925", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19926() As String
            Get
                Return ResourceManager.GetString("str19926", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19927() As String
            Get
                Return ResourceManager.GetString("str19927", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19928() As String
            Get
                Return ResourceManager.GetString("str19928", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19929() As String
            Get
                Return ResourceManager.GetString("str19929", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19930() As String
            Get
                Return ResourceManager.GetString("str19930", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19931() As String
            Get
                Return ResourceManager.GetString("str19931", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19932() As String
            Get
                Return ResourceManager.GetString("str19932", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19933() As String
            Get
                Return ResourceManager.GetString("str19933", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19934() As String
            Get
                Return ResourceManager.GetString("str19934", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19935() As String
            Get
                Return ResourceManager.GetString("str19935", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19936() As String
            Get
                Return ResourceManager.GetString("str19936", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19937() As String
            Get
                Return ResourceManager.GetString("str19937", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19938() As String
            Get
                Return ResourceManager.GetString("str19938", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19939() As String
            Get
                Return ResourceManager.GetString("str19939", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19940() As String
            Get
                Return ResourceManager.GetString("str19940", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19941() As String
            Get
                Return ResourceManager.GetString("str19941", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19942() As String
            Get
                Return ResourceManager.GetString("str19942", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19943() As String
            Get
                Return ResourceManager.GetString("str19943", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19944() As String
            Get
                Return ResourceManager.GetString("str19944", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19945() As String
            Get
                Return ResourceManager.GetString("str19945", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19946() As String
            Get
                Return ResourceManager.GetString("str19946", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19950() As String
            Get
                Return ResourceManager.GetString("str19950", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str19951() As String
            Get
                Return ResourceManager.GetString("str19951", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20() As String
            Get
                Return ResourceManager.GetString("str20", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str200() As String
            Get
                Return ResourceManager.GetString("str200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2000() As String
            Get
                Return ResourceManager.GetString("str2000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20000() As String
            Get
                Return ResourceManager.GetString("str20000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20001() As String
            Get
                Return ResourceManager.GetString("str20001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20002() As String
            Get
                Return ResourceManager.GetString("str20002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20003() As String
            Get
                Return ResourceManager.GetString("str20003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20004() As String
            Get
                Return ResourceManager.GetString("str20004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20005() As String
            Get
                Return ResourceManager.GetString("str20005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20006() As String
            Get
                Return ResourceManager.GetString("str20006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20007() As String
            Get
                Return ResourceManager.GetString("str20007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20008() As String
            Get
                Return ResourceManager.GetString("str20008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20009() As String
            Get
                Return ResourceManager.GetString("str20009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20010() As String
            Get
                Return ResourceManager.GetString("str20010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20011() As String
            Get
                Return ResourceManager.GetString("str20011", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20012() As String
            Get
                Return ResourceManager.GetString("str20012", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20013() As String
            Get
                Return ResourceManager.GetString("str20013", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20014() As String
            Get
                Return ResourceManager.GetString("str20014", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20015() As String
            Get
                Return ResourceManager.GetString("str20015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20016() As String
            Get
                Return ResourceManager.GetString("str20016", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20017() As String
            Get
                Return ResourceManager.GetString("str20017", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20018() As String
            Get
                Return ResourceManager.GetString("str20018", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20019() As String
            Get
                Return ResourceManager.GetString("str20019", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20020() As String
            Get
                Return ResourceManager.GetString("str20020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20021() As String
            Get
                Return ResourceManager.GetString("str20021", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20022() As String
            Get
                Return ResourceManager.GetString("str20022", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20023() As String
            Get
                Return ResourceManager.GetString("str20023", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20024() As String
            Get
                Return ResourceManager.GetString("str20024", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20025() As String
            Get
                Return ResourceManager.GetString("str20025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20026() As String
            Get
                Return ResourceManager.GetString("str20026", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20027() As String
            Get
                Return ResourceManager.GetString("str20027", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2010() As String
            Get
                Return ResourceManager.GetString("str2010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2020() As String
            Get
                Return ResourceManager.GetString("str2020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20200() As String
            Get
                Return ResourceManager.GetString("str20200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20201() As String
            Get
                Return ResourceManager.GetString("str20201", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20202() As String
            Get
                Return ResourceManager.GetString("str20202", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20203() As String
            Get
                Return ResourceManager.GetString("str20203", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20204() As String
            Get
                Return ResourceManager.GetString("str20204", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20205() As String
            Get
                Return ResourceManager.GetString("str20205", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20206() As String
            Get
                Return ResourceManager.GetString("str20206", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20207() As String
            Get
                Return ResourceManager.GetString("str20207", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20208() As String
            Get
                Return ResourceManager.GetString("str20208", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20209() As String
            Get
                Return ResourceManager.GetString("str20209", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20210() As String
            Get
                Return ResourceManager.GetString("str20210", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20211() As String
            Get
                Return ResourceManager.GetString("str20211", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20212() As String
            Get
                Return ResourceManager.GetString("str20212", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20213() As String
            Get
                Return ResourceManager.GetString("str20213", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20214() As String
            Get
                Return ResourceManager.GetString("str20214", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20215() As String
            Get
                Return ResourceManager.GetString("str20215", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20216() As String
            Get
                Return ResourceManager.GetString("str20216", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20217() As String
            Get
                Return ResourceManager.GetString("str20217", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20218() As String
            Get
                Return ResourceManager.GetString("str20218", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20219() As String
            Get
                Return ResourceManager.GetString("str20219", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20220() As String
            Get
                Return ResourceManager.GetString("str20220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20221() As String
            Get
                Return ResourceManager.GetString("str20221", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20222() As String
            Get
                Return ResourceManager.GetString("str20222", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2030() As String
            Get
                Return ResourceManager.GetString("str2030", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2040() As String
            Get
                Return ResourceManager.GetString("str2040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20400() As String
            Get
                Return ResourceManager.GetString("str20400", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str20401() As String
            Get
                Return ResourceManager.GetString("str20401", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
