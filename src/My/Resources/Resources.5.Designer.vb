Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property str3963() As String
            Get
                Return ResourceManager.GetString("str3963", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3970() As String
            Get
                Return ResourceManager.GetString("str3970", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3980() As String
            Get
                Return ResourceManager.GetString("str3980", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3990() As String
            Get
                Return ResourceManager.GetString("str3990", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3991() As String
            Get
                Return ResourceManager.GetString("str3991", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3992() As String
            Get
                Return ResourceManager.GetString("str3992", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3993() As String
            Get
                Return ResourceManager.GetString("str3993", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3994() As String
            Get
                Return ResourceManager.GetString("str3994", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3995() As String
            Get
                Return ResourceManager.GetString("str3995", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3996() As String
            Get
                Return ResourceManager.GetString("str3996", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3997() As String
            Get
                Return ResourceManager.GetString("str3997", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3998() As String
            Get
                Return ResourceManager.GetString("str3998", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str40() As String
            Get
                Return ResourceManager.GetString("str40", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str400() As String
            Get
                Return ResourceManager.GetString("str400", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4000() As String
            Get
                Return ResourceManager.GetString("str4000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4001() As String
            Get
                Return ResourceManager.GetString("str4001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4002() As String
            Get
                Return ResourceManager.GetString("str4002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4003() As String
            Get
                Return ResourceManager.GetString("str4003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4004() As String
            Get
                Return ResourceManager.GetString("str4004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4005() As String
            Get
                Return ResourceManager.GetString("str4005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4006() As String
            Get
                Return ResourceManager.GetString("str4006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4007() As String
            Get
                Return ResourceManager.GetString("str4007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4008() As String
            Get
                Return ResourceManager.GetString("str4008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4010() As String
            Get
                Return ResourceManager.GetString("str4010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4011() As String
            Get
                Return ResourceManager.GetString("str4011", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4012() As String
            Get
                Return ResourceManager.GetString("str4012", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4013() As String
            Get
                Return ResourceManager.GetString("str4013", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4014() As String
            Get
                Return ResourceManager.GetString("str4014", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4015() As String
            Get
                Return ResourceManager.GetString("str4015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4016() As String
            Get
                Return ResourceManager.GetString("str4016", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4017() As String
            Get
                Return ResourceManager.GetString("str4017", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4018() As String
            Get
                Return ResourceManager.GetString("str4018", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4019() As String
            Get
                Return ResourceManager.GetString("str4019", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4020() As String
            Get
                Return ResourceManager.GetString("str4020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4021() As String
            Get
                Return ResourceManager.GetString("str4021", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4022() As String
            Get
                Return ResourceManager.GetString("str4022", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4023() As String
            Get
                Return ResourceManager.GetString("str4023", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4024() As String
            Get
                Return ResourceManager.GetString("str4024", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4025() As String
            Get
                Return ResourceManager.GetString("str4025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4026() As String
            Get
                Return ResourceManager.GetString("str4026", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4027() As String
            Get
                Return ResourceManager.GetString("str4027", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4028() As String
            Get
                Return ResourceManager.GetString("str4028", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4029() As String
            Get
                Return ResourceManager.GetString("str4029", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4030() As String
            Get
                Return ResourceManager.GetString("str4030", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4040() As String
            Get
                Return ResourceManager.GetString("str4040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4050() As String
            Get
                Return ResourceManager.GetString("str4050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4060() As String
            Get
                Return ResourceManager.GetString("str4060", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4070() As String
            Get
                Return ResourceManager.GetString("str4070", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4080() As String
            Get
                Return ResourceManager.GetString("str4080", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4090() As String
            Get
                Return ResourceManager.GetString("str4090", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str410() As String
            Get
                Return ResourceManager.GetString("str410", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4100() As String
            Get
                Return ResourceManager.GetString("str4100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4101() As String
            Get
                Return ResourceManager.GetString("str4101", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4110() As String
            Get
                Return ResourceManager.GetString("str4110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4120() As String
            Get
                Return ResourceManager.GetString("str4120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4130() As String
            Get
                Return ResourceManager.GetString("str4130", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4140() As String
            Get
                Return ResourceManager.GetString("str4140", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4141() As String
            Get
                Return ResourceManager.GetString("str4141", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4150() As String
            Get
                Return ResourceManager.GetString("str4150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4160() As String
            Get
                Return ResourceManager.GetString("str4160", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4170() As String
            Get
                Return ResourceManager.GetString("str4170", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4180() As String
            Get
                Return ResourceManager.GetString("str4180", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4190() As String
            Get
                Return ResourceManager.GetString("str4190", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str420() As String
            Get
                Return ResourceManager.GetString("str420", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4200() As String
            Get
                Return ResourceManager.GetString("str4200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4210() As String
            Get
                Return ResourceManager.GetString("str4210", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4220() As String
            Get
                Return ResourceManager.GetString("str4220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4230() As String
            Get
                Return ResourceManager.GetString("str4230", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4240() As String
            Get
                Return ResourceManager.GetString("str4240", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4250() As String
            Get
                Return ResourceManager.GetString("str4250", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4260() As String
            Get
                Return ResourceManager.GetString("str4260", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4270() As String
            Get
                Return ResourceManager.GetString("str4270", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4280() As String
            Get
                Return ResourceManager.GetString("str4280", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4290() As String
            Get
                Return ResourceManager.GetString("str4290", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str430() As String
            Get
                Return ResourceManager.GetString("str430", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4300() As String
            Get
                Return ResourceManager.GetString("str4300", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4310() As String
            Get
                Return ResourceManager.GetString("str4310", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4320() As String
            Get
                Return ResourceManager.GetString("str4320", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4330() As String
            Get
                Return ResourceManager.GetString("str4330", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4340() As String
            Get
                Return ResourceManager.GetString("str4340", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4350() As String
            Get
                Return ResourceManager.GetString("str4350", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4360() As String
            Get
                Return ResourceManager.GetString("str4360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4370() As String
            Get
                Return ResourceManager.GetString("str4370", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4380() As String
            Get
                Return ResourceManager.GetString("str4380", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4390() As String
            Get
                Return ResourceManager.GetString("str4390", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str440() As String
            Get
                Return ResourceManager.GetString("str440", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4400() As String
            Get
                Return ResourceManager.GetString("str4400", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4401() As String
            Get
                Return ResourceManager.GetString("str4401", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4402() As String
            Get
                Return ResourceManager.GetString("str4402", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4410() As String
            Get
                Return ResourceManager.GetString("str4410", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4420() As String
            Get
                Return ResourceManager.GetString("str4420", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4430() As String
            Get
                Return ResourceManager.GetString("str4430", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4440() As String
            Get
                Return ResourceManager.GetString("str4440", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4450() As String
            Get
                Return ResourceManager.GetString("str4450", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4460() As String
            Get
                Return ResourceManager.GetString("str4460", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4470() As String
            Get
                Return ResourceManager.GetString("str4470", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4480() As String
            Get
                Return ResourceManager.GetString("str4480", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4490() As String
            Get
                Return ResourceManager.GetString("str4490", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str450() As String
            Get
                Return ResourceManager.GetString("str450", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4500() As String
            Get
                Return ResourceManager.GetString("str4500", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4501() As String
            Get
                Return ResourceManager.GetString("str4501", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4502() As String
            Get
                Return ResourceManager.GetString("str4502", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4503() As String
            Get
                Return ResourceManager.GetString("str4503", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4504() As String
            Get
                Return ResourceManager.GetString("str4504", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4510() As String
            Get
                Return ResourceManager.GetString("str4510", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4520() As String
            Get
                Return ResourceManager.GetString("str4520", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4530() As String
            Get
                Return ResourceManager.GetString("str4530", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4540() As String
            Get
                Return ResourceManager.GetString("str4540", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4550() As String
            Get
                Return ResourceManager.GetString("str4550", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4560() As String
            Get
                Return ResourceManager.GetString("str4560", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4570() As String
            Get
                Return ResourceManager.GetString("str4570", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4580() As String
            Get
                Return ResourceManager.GetString("str4580", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4590() As String
            Get
                Return ResourceManager.GetString("str4590", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str460() As String
            Get
                Return ResourceManager.GetString("str460", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4600() As String
            Get
                Return ResourceManager.GetString("str4600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4610() As String
            Get
                Return ResourceManager.GetString("str4610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4620() As String
            Get
                Return ResourceManager.GetString("str4620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4630() As String
            Get
                Return ResourceManager.GetString("str4630", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4640() As String
            Get
                Return ResourceManager.GetString("str4640", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4650() As String
            Get
                Return ResourceManager.GetString("str4650", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4660() As String
            Get
                Return ResourceManager.GetString("str4660", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4670() As String
            Get
                Return ResourceManager.GetString("str4670", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4680() As String
            Get
                Return ResourceManager.GetString("str4680", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4690() As String
            Get
                Return ResourceManager.GetString("str4690", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str470() As String
            Get
                Return ResourceManager.GetString("str470", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4700() As String
            Get
                Return ResourceManager.GetString("str4700", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4710() As String
            Get
                Return ResourceManager.GetString("str4710", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4711() As String
            Get
                Return ResourceManager.GetString("str4711", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4720() As String
            Get
                Return ResourceManager.GetString("str4720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4721() As String
            Get
                Return ResourceManager.GetString("str4721", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4730() As String
            Get
                Return ResourceManager.GetString("str4730", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4740() As String
            Get
                Return ResourceManager.GetString("str4740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4750() As String
            Get
                Return ResourceManager.GetString("str4750", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4760() As String
            Get
                Return ResourceManager.GetString("str4760", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4770() As String
            Get
                Return ResourceManager.GetString("str4770", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4780() As String
            Get
                Return ResourceManager.GetString("str4780", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4790() As String
            Get
                Return ResourceManager.GetString("str4790", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str480() As String
            Get
                Return ResourceManager.GetString("str480", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4800() As String
            Get
                Return ResourceManager.GetString("str4800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4810() As String
            Get
                Return ResourceManager.GetString("str4810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4820() As String
            Get
                Return ResourceManager.GetString("str4820", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4830() As String
            Get
                Return ResourceManager.GetString("str4830", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4840() As String
            Get
                Return ResourceManager.GetString("str4840", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4850() As String
            Get
                Return ResourceManager.GetString("str4850", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4851() As String
            Get
                Return ResourceManager.GetString("str4851", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4860() As String
            Get
                Return ResourceManager.GetString("str4860", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4870() As String
            Get
                Return ResourceManager.GetString("str4870", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4880() As String
            Get
                Return ResourceManager.GetString("str4880", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4890() As String
            Get
                Return ResourceManager.GetString("str4890", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str490() As String
            Get
                Return ResourceManager.GetString("str490", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4900() As String
            Get
                Return ResourceManager.GetString("str4900", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4901() As String
            Get
                Return ResourceManager.GetString("str4901", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4902() As String
            Get
                Return ResourceManager.GetString("str4902", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4903() As String
            Get
                Return ResourceManager.GetString("str4903", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4904() As String
            Get
                Return ResourceManager.GetString("str4904", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4905() As String
            Get
                Return ResourceManager.GetString("str4905", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4906() As String
            Get
                Return ResourceManager.GetString("str4906", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4907() As String
            Get
                Return ResourceManager.GetString("str4907", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4908() As String
            Get
                Return ResourceManager.GetString("str4908", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4909() As String
            Get
                Return ResourceManager.GetString("str4909", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4910() As String
            Get
                Return ResourceManager.GetString("str4910", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4911() As String
            Get
                Return ResourceManager.GetString("str4911", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4912() As String
            Get
                Return ResourceManager.GetString("str4912", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4913() As String
            Get
                Return ResourceManager.GetString("str4913", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4914() As String
            Get
                Return ResourceManager.GetString("str4914", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4915() As String
            Get
                Return ResourceManager.GetString("str4915", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4920() As String
            Get
                Return ResourceManager.GetString("str4920", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4921() As String
            Get
                Return ResourceManager.GetString("str4921", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4922() As String
            Get
                Return ResourceManager.GetString("str4922", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4923() As String
            Get
                Return ResourceManager.GetString("str4923", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4924() As String
            Get
                Return ResourceManager.GetString("str4924", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4925() As String
            Get
                Return ResourceManager.GetString("str4925", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4926() As String
            Get
                Return ResourceManager.GetString("str4926", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4927() As String
            Get
                Return ResourceManager.GetString("str4927", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4928() As String
            Get
                Return ResourceManager.GetString("str4928", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4929() As String
            Get
                Return ResourceManager.GetString("str4929", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4930() As String
            Get
                Return ResourceManager.GetString("str4930", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4931() As String
            Get
                Return ResourceManager.GetString("str4931", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4932() As String
            Get
                Return ResourceManager.GetString("str4932", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4933() As String
            Get
                Return ResourceManager.GetString("str4933", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4934() As String
            Get
                Return ResourceManager.GetString("str4934", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4935() As String
            Get
                Return ResourceManager.GetString("str4935", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4936() As String
            Get
                Return ResourceManager.GetString("str4936", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4937() As String
            Get
                Return ResourceManager.GetString("str4937", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4938() As String
            Get
                Return ResourceManager.GetString("str4938", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4939() As String
            Get
                Return ResourceManager.GetString("str4939", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4940() As String
            Get
                Return ResourceManager.GetString("str4940", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4941() As String
            Get
                Return ResourceManager.GetString("str4941", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4942() As String
            Get
                Return ResourceManager.GetString("str4942", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4943() As String
            Get
                Return ResourceManager.GetString("str4943", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4944() As String
            Get
                Return ResourceManager.GetString("str4944", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4945() As String
            Get
                Return ResourceManager.GetString("str4945", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4946() As String
            Get
                Return ResourceManager.GetString("str4946", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4950() As String
            Get
                Return ResourceManager.GetString("str4950", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4951() As String
            Get
                Return ResourceManager.GetString("str4951", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str50() As String
            Get
                Return ResourceManager.GetString("str50", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str500() As String
            Get
                Return ResourceManager.GetString("str500", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5000() As String
            Get
                Return ResourceManager.GetString("str5000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5001() As String
            Get
                Return ResourceManager.GetString("str5001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5002() As String
            Get
                Return ResourceManager.GetString("str5002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5003() As String
            Get
                Return ResourceManager.GetString("str5003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5004() As String
            Get
                Return ResourceManager.GetString("str5004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5005() As String
            Get
                Return ResourceManager.GetString("str5005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5006() As String
            Get
                Return ResourceManager.GetString("str5006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5007() As String
            Get
                Return ResourceManager.GetString("str5007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5008() As String
            Get
                Return ResourceManager.GetString("str5008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5009() As String
            Get
                Return ResourceManager.GetString("str5009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5010() As String
            Get
                Return ResourceManager.GetString("str5010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5011() As String
            Get
                Return ResourceManager.GetString("str5011", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5012() As String
            Get
                Return ResourceManager.GetString("str5012", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5013() As String
            Get
                Return ResourceManager.GetString("str5013", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5014() As String
            Get
                Return ResourceManager.GetString("str5014", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5015() As String
            Get
                Return ResourceManager.GetString("str5015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5016() As String
            Get
                Return ResourceManager.GetString("str5016", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5017() As String
            Get
                Return ResourceManager.GetString("str5017", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5018() As String
            Get
                Return ResourceManager.GetString("str5018", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5019() As String
            Get
                Return ResourceManager.GetString("str5019", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5020() As String
            Get
                Return ResourceManager.GetString("str5020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5021() As String
            Get
                Return ResourceManager.GetString("str5021", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5022() As String
            Get
                Return ResourceManager.GetString("str5022", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5023() As String
            Get
                Return ResourceManager.GetString("str5023", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5024() As String
            Get
                Return ResourceManager.GetString("str5024", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5025() As String
            Get
                Return ResourceManager.GetString("str5025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5026() As String
            Get
                Return ResourceManager.GetString("str5026", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5027() As String
            Get
                Return ResourceManager.GetString("str5027", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5028() As String
            Get
                Return ResourceManager.GetString("str5028", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str510() As String
            Get
                Return ResourceManager.GetString("str510", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str520() As String
            Get
                Return ResourceManager.GetString("str520", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5200() As String
            Get
                Return ResourceManager.GetString("str5200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5201() As String
            Get
                Return ResourceManager.GetString("str5201", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5202() As String
            Get
                Return ResourceManager.GetString("str5202", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5203() As String
            Get
                Return ResourceManager.GetString("str5203", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5204() As String
            Get
                Return ResourceManager.GetString("str5204", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5205() As String
            Get
                Return ResourceManager.GetString("str5205", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5206() As String
            Get
                Return ResourceManager.GetString("str5206", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5207() As String
            Get
                Return ResourceManager.GetString("str5207", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5208() As String
            Get
                Return ResourceManager.GetString("str5208", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5209() As String
            Get
                Return ResourceManager.GetString("str5209", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5210() As String
            Get
                Return ResourceManager.GetString("str5210", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5211() As String
            Get
                Return ResourceManager.GetString("str5211", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5212() As String
            Get
                Return ResourceManager.GetString("str5212", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5213() As String
            Get
                Return ResourceManager.GetString("str5213", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5214() As String
            Get
                Return ResourceManager.GetString("str5214", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5215() As String
            Get
                Return ResourceManager.GetString("str5215", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5216() As String
            Get
                Return ResourceManager.GetString("str5216", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5217() As String
            Get
                Return ResourceManager.GetString("str5217", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5218() As String
            Get
                Return ResourceManager.GetString("str5218", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5219() As String
            Get
                Return ResourceManager.GetString("str5219", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5220() As String
            Get
                Return ResourceManager.GetString("str5220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5221() As String
            Get
                Return ResourceManager.GetString("str5221", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5222() As String
            Get
                Return ResourceManager.GetString("str5222", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str530() As String
            Get
                Return ResourceManager.GetString("str530", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str540() As String
            Get
                Return ResourceManager.GetString("str540", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5400() As String
            Get
                Return ResourceManager.GetString("str5400", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5401() As String
            Get
                Return ResourceManager.GetString("str5401", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5402() As String
            Get
                Return ResourceManager.GetString("str5402", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5403() As String
            Get
                Return ResourceManager.GetString("str5403", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5404() As String
            Get
                Return ResourceManager.GetString("str5404", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5405() As String
            Get
                Return ResourceManager.GetString("str5405", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5406() As String
            Get
                Return ResourceManager.GetString("str5406", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5407() As String
            Get
                Return ResourceManager.GetString("str5407", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str550() As String
            Get
                Return ResourceManager.GetString("str550", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str560() As String
            Get
                Return ResourceManager.GetString("str560", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5600() As String
            Get
                Return ResourceManager.GetString("str5600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5601() As String
            Get
                Return ResourceManager.GetString("str5601", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5602() As String
            Get
                Return ResourceManager.GetString("str5602", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5603() As String
            Get
                Return ResourceManager.GetString("str5603", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5604() As String
            Get
                Return ResourceManager.GetString("str5604", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5605() As String
            Get
                Return ResourceManager.GetString("str5605", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5606() As String
            Get
                Return ResourceManager.GetString("str5606", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5607() As String
            Get
                Return ResourceManager.GetString("str5607", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5608() As String
            Get
                Return ResourceManager.GetString("str5608", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5609() As String
            Get
                Return ResourceManager.GetString("str5609", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5610() As String
            Get
                Return ResourceManager.GetString("str5610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5611() As String
            Get
                Return ResourceManager.GetString("str5611", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5612() As String
            Get
                Return ResourceManager.GetString("str5612", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5613() As String
            Get
                Return ResourceManager.GetString("str5613", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5614() As String
            Get
                Return ResourceManager.GetString("str5614", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5615() As String
            Get
                Return ResourceManager.GetString("str5615", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5616() As String
            Get
                Return ResourceManager.GetString("str5616", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5617() As String
            Get
                Return ResourceManager.GetString("str5617", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5618() As String
            Get
                Return ResourceManager.GetString("str5618", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5619() As String
            Get
                Return ResourceManager.GetString("str5619", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5620() As String
            Get
                Return ResourceManager.GetString("str5620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5621() As String
            Get
                Return ResourceManager.GetString("str5621", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
