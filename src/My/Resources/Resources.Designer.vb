Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  Silne typovy modul prostriedkov na vyhladavanie lokalizovanych retazcov.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Partial Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Vrati instanciu ResourceManager pouzivanu tymto modulom.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DORVALIN.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Prepise vlastnost CurrentUICulture aktualneho vlakna pre vsetky vyhladavania prostriedkov.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1.
        '''</summary>
        Friend ReadOnly Property str1() As String
            Get
                Return ResourceManager.GetString("str1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str10.
        '''</summary>
        Friend ReadOnly Property str10() As String
            Get
                Return ResourceManager.GetString("str10", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str100.
        '''</summary>
        Friend ReadOnly Property str100() As String
            Get
                Return ResourceManager.GetString("str100", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1000.
        '''</summary>
        Friend ReadOnly Property str1000() As String
            Get
                Return ResourceManager.GetString("str1000", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1010.
        '''</summary>
        Friend ReadOnly Property str1010() As String
            Get
                Return ResourceManager.GetString("str1010", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1020.
        '''</summary>
        Friend ReadOnly Property str1020() As String
            Get
                Return ResourceManager.GetString("str1020", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1030.
        '''</summary>
        Friend ReadOnly Property str1030() As String
            Get
                Return ResourceManager.GetString("str1030", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1040.
        '''</summary>
        Friend ReadOnly Property str1040() As String
            Get
                Return ResourceManager.GetString("str1040", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1050.
        '''</summary>
        Friend ReadOnly Property str1050() As String
            Get
                Return ResourceManager.GetString("str1050", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1060.
        '''</summary>
        Friend ReadOnly Property str1060() As String
            Get
                Return ResourceManager.GetString("str1060", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1070.
        '''</summary>
        Friend ReadOnly Property str1070() As String
            Get
                Return ResourceManager.GetString("str1070", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1080.
        '''</summary>
        Friend ReadOnly Property str1080() As String
            Get
                Return ResourceManager.GetString("str1080", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1090.
        '''</summary>
        Friend ReadOnly Property str1090() As String
            Get
                Return ResourceManager.GetString("str1090", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str110.
        '''</summary>
        Friend ReadOnly Property str110() As String
            Get
                Return ResourceManager.GetString("str110", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1100.
        '''</summary>
        Friend ReadOnly Property str1100() As String
            Get
                Return ResourceManager.GetString("str1100", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1110.
        '''</summary>
        Friend ReadOnly Property str1110() As String
            Get
                Return ResourceManager.GetString("str1110", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1120.
        '''</summary>
        Friend ReadOnly Property str1120() As String
            Get
                Return ResourceManager.GetString("str1120", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1130.
        '''</summary>
        Friend ReadOnly Property str1130() As String
            Get
                Return ResourceManager.GetString("str1130", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1140.
        '''</summary>
        Friend ReadOnly Property str1140() As String
            Get
                Return ResourceManager.GetString("str1140", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1150.
        '''</summary>
        Friend ReadOnly Property str1150() As String
            Get
                Return ResourceManager.GetString("str1150", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1160.
        '''</summary>
        Friend ReadOnly Property str1160() As String
            Get
                Return ResourceManager.GetString("str1160", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1170.
        '''</summary>
        Friend ReadOnly Property str1170() As String
            Get
                Return ResourceManager.GetString("str1170", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1180.
        '''</summary>
        Friend ReadOnly Property str1180() As String
            Get
                Return ResourceManager.GetString("str1180", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1190.
        '''</summary>
        Friend ReadOnly Property str1190() As String
            Get
                Return ResourceManager.GetString("str1190", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str120.
        '''</summary>
        Friend ReadOnly Property str120() As String
            Get
                Return ResourceManager.GetString("str120", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1200.
        '''</summary>
        Friend ReadOnly Property str1200() As String
            Get
                Return ResourceManager.GetString("str1200", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1210.
        '''</summary>
        Friend ReadOnly Property str1210() As String
            Get
                Return ResourceManager.GetString("str1210", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1211.
        '''</summary>
        Friend ReadOnly Property str1211() As String
            Get
                Return ResourceManager.GetString("str1211", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1212.
        '''</summary>
        Friend ReadOnly Property str1212() As String
            Get
                Return ResourceManager.GetString("str1212", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1220.
        '''</summary>
        Friend ReadOnly Property str1220() As String
            Get
                Return ResourceManager.GetString("str1220", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1230.
        '''</summary>
        Friend ReadOnly Property str1230() As String
            Get
                Return ResourceManager.GetString("str1230", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1240.
        '''</summary>
        Friend ReadOnly Property str1240() As String
            Get
                Return ResourceManager.GetString("str1240", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1250.
        '''</summary>
        Friend ReadOnly Property str1250() As String
            Get
                Return ResourceManager.GetString("str1250", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1260.
        '''</summary>
        Friend ReadOnly Property str1260() As String
            Get
                Return ResourceManager.GetString("str1260", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1270.
        '''</summary>
        Friend ReadOnly Property str1270() As String
            Get
                Return ResourceManager.GetString("str1270", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1280.
        '''</summary>
        Friend ReadOnly Property str1280() As String
            Get
                Return ResourceManager.GetString("str1280", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1290.
        '''</summary>
        Friend ReadOnly Property str1290() As String
            Get
                Return ResourceManager.GetString("str1290", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str130.
        '''</summary>
        Friend ReadOnly Property str130() As String
            Get
                Return ResourceManager.GetString("str130", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1300.
        '''</summary>
        Friend ReadOnly Property str1300() As String
            Get
                Return ResourceManager.GetString("str1300", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str131.
        '''</summary>
        Friend ReadOnly Property str131() As String
            Get
                Return ResourceManager.GetString("str131", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1310.
        '''</summary>
        Friend ReadOnly Property str1310() As String
            Get
                Return ResourceManager.GetString("str1310", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1320.
        '''</summary>
        Friend ReadOnly Property str1320() As String
            Get
                Return ResourceManager.GetString("str1320", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1330.
        '''</summary>
        Friend ReadOnly Property str1330() As String
            Get
                Return ResourceManager.GetString("str1330", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1340.
        '''</summary>
        Friend ReadOnly Property str1340() As String
            Get
                Return ResourceManager.GetString("str1340", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1341.
        '''</summary>
        Friend ReadOnly Property str1341() As String
            Get
                Return ResourceManager.GetString("str1341", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1342.
        '''</summary>
        Friend ReadOnly Property str1342() As String
            Get
                Return ResourceManager.GetString("str1342", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1343.
        '''</summary>
        Friend ReadOnly Property str1343() As String
            Get
                Return ResourceManager.GetString("str1343", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1350.
        '''</summary>
        Friend ReadOnly Property str1350() As String
            Get
                Return ResourceManager.GetString("str1350", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1360.
        '''</summary>
        Friend ReadOnly Property str1360() As String
            Get
                Return ResourceManager.GetString("str1360", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1370.
        '''</summary>
        Friend ReadOnly Property str1370() As String
            Get
                Return ResourceManager.GetString("str1370", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1380.
        '''</summary>
        Friend ReadOnly Property str1380() As String
            Get
                Return ResourceManager.GetString("str1380", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1381.
        '''</summary>
        Friend ReadOnly Property str1381() As String
            Get
                Return ResourceManager.GetString("str1381", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1382.
        '''</summary>
        Friend ReadOnly Property str1382() As String
            Get
                Return ResourceManager.GetString("str1382", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1390.
        '''</summary>
        Friend ReadOnly Property str1390() As String
            Get
                Return ResourceManager.GetString("str1390", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str140.
        '''</summary>
        Friend ReadOnly Property str140() As String
            Get
                Return ResourceManager.GetString("str140", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1400.
        '''</summary>
        Friend ReadOnly Property str1400() As String
            Get
                Return ResourceManager.GetString("str1400", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1410.
        '''</summary>
        Friend ReadOnly Property str1410() As String
            Get
                Return ResourceManager.GetString("str1410", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1420.
        '''</summary>
        Friend ReadOnly Property str1420() As String
            Get
                Return ResourceManager.GetString("str1420", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1430.
        '''</summary>
        Friend ReadOnly Property str1430() As String
            Get
                Return ResourceManager.GetString("str1430", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1440.
        '''</summary>
        Friend ReadOnly Property str1440() As String
            Get
                Return ResourceManager.GetString("str1440", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1450.
        '''</summary>
        Friend ReadOnly Property str1450() As String
            Get
                Return ResourceManager.GetString("str1450", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1460.
        '''</summary>
        Friend ReadOnly Property str1460() As String
            Get
                Return ResourceManager.GetString("str1460", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1470.
        '''</summary>
        Friend ReadOnly Property str1470() As String
            Get
                Return ResourceManager.GetString("str1470", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1480.
        '''</summary>
        Friend ReadOnly Property str1480() As String
            Get
                Return ResourceManager.GetString("str1480", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1490.
        '''</summary>
        Friend ReadOnly Property str1490() As String
            Get
                Return ResourceManager.GetString("str1490", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str150.
        '''</summary>
        Friend ReadOnly Property str150() As String
            Get
                Return ResourceManager.GetString("str150", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1500.
        '''</summary>
        Friend ReadOnly Property str1500() As String
            Get
                Return ResourceManager.GetString("str1500", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15001.
        '''</summary>
        Friend ReadOnly Property str15001() As String
            Get
                Return ResourceManager.GetString("str15001", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15010.
        '''</summary>
        Friend ReadOnly Property str15010() As String
            Get
                Return ResourceManager.GetString("str15010", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15020.
        '''</summary>
        Friend ReadOnly Property str15020() As String
            Get
                Return ResourceManager.GetString("str15020", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15030.
        '''</summary>
        Friend ReadOnly Property str15030() As String
            Get
                Return ResourceManager.GetString("str15030", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15040.
        '''</summary>
        Friend ReadOnly Property str15040() As String
            Get
                Return ResourceManager.GetString("str15040", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15050.
        '''</summary>
        Friend ReadOnly Property str15050() As String
            Get
                Return ResourceManager.GetString("str15050", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15060.
        '''</summary>
        Friend ReadOnly Property str15060() As String
            Get
                Return ResourceManager.GetString("str15060", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15070.
        '''</summary>
        Friend ReadOnly Property str15070() As String
            Get
                Return ResourceManager.GetString("str15070", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15080.
        '''</summary>
        Friend ReadOnly Property str15080() As String
            Get
                Return ResourceManager.GetString("str15080", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15090.
        '''</summary>
        Friend ReadOnly Property str15090() As String
            Get
                Return ResourceManager.GetString("str15090", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1510.
        '''</summary>
        Friend ReadOnly Property str1510() As String
            Get
                Return ResourceManager.GetString("str1510", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15100.
        '''</summary>
        Friend ReadOnly Property str15100() As String
            Get
                Return ResourceManager.GetString("str15100", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15110.
        '''</summary>
        Friend ReadOnly Property str15110() As String
            Get
                Return ResourceManager.GetString("str15110", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15120.
        '''</summary>
        Friend ReadOnly Property str15120() As String
            Get
                Return ResourceManager.GetString("str15120", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15130.
        '''</summary>
        Friend ReadOnly Property str15130() As String
            Get
                Return ResourceManager.GetString("str15130", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15131.
        '''</summary>
        Friend ReadOnly Property str15131() As String
            Get
                Return ResourceManager.GetString("str15131", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15140.
        '''</summary>
        Friend ReadOnly Property str15140() As String
            Get
                Return ResourceManager.GetString("str15140", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15150.
        '''</summary>
        Friend ReadOnly Property str15150() As String
            Get
                Return ResourceManager.GetString("str15150", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15160.
        '''</summary>
        Friend ReadOnly Property str15160() As String
            Get
                Return ResourceManager.GetString("str15160", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15170.
        '''</summary>
        Friend ReadOnly Property str15170() As String
            Get
                Return ResourceManager.GetString("str15170", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15171.
        '''</summary>
        Friend ReadOnly Property str15171() As String
            Get
                Return ResourceManager.GetString("str15171", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15172.
        '''</summary>
        Friend ReadOnly Property str15172() As String
            Get
                Return ResourceManager.GetString("str15172", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15180.
        '''</summary>
        Friend ReadOnly Property str15180() As String
            Get
                Return ResourceManager.GetString("str15180", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15190.
        '''</summary>
        Friend ReadOnly Property str15190() As String
            Get
                Return ResourceManager.GetString("str15190", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1520.
        '''</summary>
        Friend ReadOnly Property str1520() As String
            Get
                Return ResourceManager.GetString("str1520", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15200.
        '''</summary>
        Friend ReadOnly Property str15200() As String
            Get
                Return ResourceManager.GetString("str15200", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15210.
        '''</summary>
        Friend ReadOnly Property str15210() As String
            Get
                Return ResourceManager.GetString("str15210", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15220.
        '''</summary>
        Friend ReadOnly Property str15220() As String
            Get
                Return ResourceManager.GetString("str15220", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15230.
        '''</summary>
        Friend ReadOnly Property str15230() As String
            Get
                Return ResourceManager.GetString("str15230", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15240.
        '''</summary>
        Friend ReadOnly Property str15240() As String
            Get
                Return ResourceManager.GetString("str15240", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15241.
        '''</summary>
        Friend ReadOnly Property str15241() As String
            Get
                Return ResourceManager.GetString("str15241", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15242.
        '''</summary>
        Friend ReadOnly Property str15242() As String
            Get
                Return ResourceManager.GetString("str15242", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15243.
        '''</summary>
        Friend ReadOnly Property str15243() As String
            Get
                Return ResourceManager.GetString("str15243", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15244.
        '''</summary>
        Friend ReadOnly Property str15244() As String
            Get
                Return ResourceManager.GetString("str15244", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15245.
        '''</summary>
        Friend ReadOnly Property str15245() As String
            Get
                Return ResourceManager.GetString("str15245", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15246.
        '''</summary>
        Friend ReadOnly Property str15246() As String
            Get
                Return ResourceManager.GetString("str15246", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15247.
        '''</summary>
        Friend ReadOnly Property str15247() As String
            Get
                Return ResourceManager.GetString("str15247", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15250.
        '''</summary>
        Friend ReadOnly Property str15250() As String
            Get
                Return ResourceManager.GetString("str15250", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15260.
        '''</summary>
        Friend ReadOnly Property str15260() As String
            Get
                Return ResourceManager.GetString("str15260", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15270.
        '''</summary>
        Friend ReadOnly Property str15270() As String
            Get
                Return ResourceManager.GetString("str15270", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15280.
        '''</summary>
        Friend ReadOnly Property str15280() As String
            Get
                Return ResourceManager.GetString("str15280", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15290.
        '''</summary>
        Friend ReadOnly Property str15290() As String
            Get
                Return ResourceManager.GetString("str15290", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1530.
        '''</summary>
        Friend ReadOnly Property str1530() As String
            Get
                Return ResourceManager.GetString("str1530", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15300.
        '''</summary>
        Friend ReadOnly Property str15300() As String
            Get
                Return ResourceManager.GetString("str15300", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15310.
        '''</summary>
        Friend ReadOnly Property str15310() As String
            Get
                Return ResourceManager.GetString("str15310", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15320.
        '''</summary>
        Friend ReadOnly Property str15320() As String
            Get
                Return ResourceManager.GetString("str15320", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15330.
        '''</summary>
        Friend ReadOnly Property str15330() As String
            Get
                Return ResourceManager.GetString("str15330", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15340.
        '''</summary>
        Friend ReadOnly Property str15340() As String
            Get
                Return ResourceManager.GetString("str15340", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15350.
        '''</summary>
        Friend ReadOnly Property str15350() As String
            Get
                Return ResourceManager.GetString("str15350", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15360.
        '''</summary>
        Friend ReadOnly Property str15360() As String
            Get
                Return ResourceManager.GetString("str15360", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15370.
        '''</summary>
        Friend ReadOnly Property str15370() As String
            Get
                Return ResourceManager.GetString("str15370", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15375.
        '''</summary>
        Friend ReadOnly Property str15375() As String
            Get
                Return ResourceManager.GetString("str15375", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15380.
        '''</summary>
        Friend ReadOnly Property str15380() As String
            Get
                Return ResourceManager.GetString("str15380", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15390.
        '''</summary>
        Friend ReadOnly Property str15390() As String
            Get
                Return ResourceManager.GetString("str15390", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1540.
        '''</summary>
        Friend ReadOnly Property str1540() As String
            Get
                Return ResourceManager.GetString("str1540", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15400.
        '''</summary>
        Friend ReadOnly Property str15400() As String
            Get
                Return ResourceManager.GetString("str15400", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15410.
        '''</summary>
        Friend ReadOnly Property str15410() As String
            Get
                Return ResourceManager.GetString("str15410", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15420.
        '''</summary>
        Friend ReadOnly Property str15420() As String
            Get
                Return ResourceManager.GetString("str15420", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15430.
        '''</summary>
        Friend ReadOnly Property str15430() As String
            Get
                Return ResourceManager.GetString("str15430", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15440.
        '''</summary>
        Friend ReadOnly Property str15440() As String
            Get
                Return ResourceManager.GetString("str15440", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15450.
        '''</summary>
        Friend ReadOnly Property str15450() As String
            Get
                Return ResourceManager.GetString("str15450", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15460.
        '''</summary>
        Friend ReadOnly Property str15460() As String
            Get
                Return ResourceManager.GetString("str15460", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15470.
        '''</summary>
        Friend ReadOnly Property str15470() As String
            Get
                Return ResourceManager.GetString("str15470", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15480.
        '''</summary>
        Friend ReadOnly Property str15480() As String
            Get
                Return ResourceManager.GetString("str15480", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15490.
        '''</summary>
        Friend ReadOnly Property str15490() As String
            Get
                Return ResourceManager.GetString("str15490", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1550.
        '''</summary>
        Friend ReadOnly Property str1550() As String
            Get
                Return ResourceManager.GetString("str1550", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15500.
        '''</summary>
        Friend ReadOnly Property str15500() As String
            Get
                Return ResourceManager.GetString("str15500", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15510.
        '''</summary>
        Friend ReadOnly Property str15510() As String
            Get
                Return ResourceManager.GetString("str15510", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15520.
        '''</summary>
        Friend ReadOnly Property str15520() As String
            Get
                Return ResourceManager.GetString("str15520", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15530.
        '''</summary>
        Friend ReadOnly Property str15530() As String
            Get
                Return ResourceManager.GetString("str15530", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15540.
        '''</summary>
        Friend ReadOnly Property str15540() As String
            Get
                Return ResourceManager.GetString("str15540", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15550.
        '''</summary>
        Friend ReadOnly Property str15550() As String
            Get
                Return ResourceManager.GetString("str15550", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15560.
        '''</summary>
        Friend ReadOnly Property str15560() As String
            Get
                Return ResourceManager.GetString("str15560", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15570.
        '''</summary>
        Friend ReadOnly Property str15570() As String
            Get
                Return ResourceManager.GetString("str15570", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15580.
        '''</summary>
        Friend ReadOnly Property str15580() As String
            Get
                Return ResourceManager.GetString("str15580", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15590.
        '''</summary>
        Friend ReadOnly Property str15590() As String
            Get
                Return ResourceManager.GetString("str15590", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1560.
        '''</summary>
        Friend ReadOnly Property str1560() As String
            Get
                Return ResourceManager.GetString("str1560", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15600.
        '''</summary>
        Friend ReadOnly Property str15600() As String
            Get
                Return ResourceManager.GetString("str15600", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15610.
        '''</summary>
        Friend ReadOnly Property str15610() As String
            Get
                Return ResourceManager.GetString("str15610", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15620.
        '''</summary>
        Friend ReadOnly Property str15620() As String
            Get
                Return ResourceManager.GetString("str15620", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15630.
        '''</summary>
        Friend ReadOnly Property str15630() As String
            Get
                Return ResourceManager.GetString("str15630", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15640.
        '''</summary>
        Friend ReadOnly Property str15640() As String
            Get
                Return ResourceManager.GetString("str15640", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15650.
        '''</summary>
        Friend ReadOnly Property str15650() As String
            Get
                Return ResourceManager.GetString("str15650", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15660.
        '''</summary>
        Friend ReadOnly Property str15660() As String
            Get
                Return ResourceManager.GetString("str15660", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15661.
        '''</summary>
        Friend ReadOnly Property str15661() As String
            Get
                Return ResourceManager.GetString("str15661", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15670.
        '''</summary>
        Friend ReadOnly Property str15670() As String
            Get
                Return ResourceManager.GetString("str15670", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15671.
        '''</summary>
        Friend ReadOnly Property str15671() As String
            Get
                Return ResourceManager.GetString("str15671", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15672.
        '''</summary>
        Friend ReadOnly Property str15672() As String
            Get
                Return ResourceManager.GetString("str15672", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15673.
        '''</summary>
        Friend ReadOnly Property str15673() As String
            Get
                Return ResourceManager.GetString("str15673", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15680.
        '''</summary>
        Friend ReadOnly Property str15680() As String
            Get
                Return ResourceManager.GetString("str15680", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15690.
        '''</summary>
        Friend ReadOnly Property str15690() As String
            Get
                Return ResourceManager.GetString("str15690", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1570.
        '''</summary>
        Friend ReadOnly Property str1570() As String
            Get
                Return ResourceManager.GetString("str1570", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15700.
        '''</summary>
        Friend ReadOnly Property str15700() As String
            Get
                Return ResourceManager.GetString("str15700", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15710.
        '''</summary>
        Friend ReadOnly Property str15710() As String
            Get
                Return ResourceManager.GetString("str15710", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15711.
        '''</summary>
        Friend ReadOnly Property str15711() As String
            Get
                Return ResourceManager.GetString("str15711", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15720.
        '''</summary>
        Friend ReadOnly Property str15720() As String
            Get
                Return ResourceManager.GetString("str15720", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15730.
        '''</summary>
        Friend ReadOnly Property str15730() As String
            Get
                Return ResourceManager.GetString("str15730", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15740.
        '''</summary>
        Friend ReadOnly Property str15740() As String
            Get
                Return ResourceManager.GetString("str15740", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15750.
        '''</summary>
        Friend ReadOnly Property str15750() As String
            Get
                Return ResourceManager.GetString("str15750", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15760.
        '''</summary>
        Friend ReadOnly Property str15760() As String
            Get
                Return ResourceManager.GetString("str15760", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15770.
        '''</summary>
        Friend ReadOnly Property str15770() As String
            Get
                Return ResourceManager.GetString("str15770", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15780.
        '''</summary>
        Friend ReadOnly Property str15780() As String
            Get
                Return ResourceManager.GetString("str15780", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15790.
        '''</summary>
        Friend ReadOnly Property str15790() As String
            Get
                Return ResourceManager.GetString("str15790", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1580.
        '''</summary>
        Friend ReadOnly Property str1580() As String
            Get
                Return ResourceManager.GetString("str1580", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15800.
        '''</summary>
        Friend ReadOnly Property str15800() As String
            Get
                Return ResourceManager.GetString("str15800", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15810.
        '''</summary>
        Friend ReadOnly Property str15810() As String
            Get
                Return ResourceManager.GetString("str15810", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15811.
        '''</summary>
        Friend ReadOnly Property str15811() As String
            Get
                Return ResourceManager.GetString("str15811", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15820.
        '''</summary>
        Friend ReadOnly Property str15820() As String
            Get
                Return ResourceManager.GetString("str15820", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15830.
        '''</summary>
        Friend ReadOnly Property str15830() As String
            Get
                Return ResourceManager.GetString("str15830", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15840.
        '''</summary>
        Friend ReadOnly Property str15840() As String
            Get
                Return ResourceManager.GetString("str15840", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15850.
        '''</summary>
        Friend ReadOnly Property str15850() As String
            Get
                Return ResourceManager.GetString("str15850", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15860.
        '''</summary>
        Friend ReadOnly Property str15860() As String
            Get
                Return ResourceManager.GetString("str15860", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15870.
        '''</summary>
        Friend ReadOnly Property str15870() As String
            Get
                Return ResourceManager.GetString("str15870", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15871.
        '''</summary>
        Friend ReadOnly Property str15871() As String
            Get
                Return ResourceManager.GetString("str15871", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15880.
        '''</summary>
        Friend ReadOnly Property str15880() As String
            Get
                Return ResourceManager.GetString("str15880", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15890.
        '''</summary>
        Friend ReadOnly Property str15890() As String
            Get
                Return ResourceManager.GetString("str15890", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1590.
        '''</summary>
        Friend ReadOnly Property str1590() As String
            Get
                Return ResourceManager.GetString("str1590", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15900.
        '''</summary>
        Friend ReadOnly Property str15900() As String
            Get
                Return ResourceManager.GetString("str15900", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1591.
        '''</summary>
        Friend ReadOnly Property str1591() As String
            Get
                Return ResourceManager.GetString("str1591", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15910.
        '''</summary>
        Friend ReadOnly Property str15910() As String
            Get
                Return ResourceManager.GetString("str15910", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15911.
        '''</summary>
        Friend ReadOnly Property str15911() As String
            Get
                Return ResourceManager.GetString("str15911", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15912.
        '''</summary>
        Friend ReadOnly Property str15912() As String
            Get
                Return ResourceManager.GetString("str15912", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15920.
        '''</summary>
        Friend ReadOnly Property str15920() As String
            Get
                Return ResourceManager.GetString("str15920", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15930.
        '''</summary>
        Friend ReadOnly Property str15930() As String
            Get
                Return ResourceManager.GetString("str15930", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15940.
        '''</summary>
        Friend ReadOnly Property str15940() As String
            Get
                Return ResourceManager.GetString("str15940", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15950.
        '''</summary>
        Friend ReadOnly Property str15950() As String
            Get
                Return ResourceManager.GetString("str15950", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15960.
        '''</summary>
        Friend ReadOnly Property str15960() As String
            Get
                Return ResourceManager.GetString("str15960", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15970.
        '''</summary>
        Friend ReadOnly Property str15970() As String
            Get
                Return ResourceManager.GetString("str15970", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15980.
        '''</summary>
        Friend ReadOnly Property str15980() As String
            Get
                Return ResourceManager.GetString("str15980", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15990.
        '''</summary>
        Friend ReadOnly Property str15990() As String
            Get
                Return ResourceManager.GetString("str15990", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str15991.
        '''</summary>
        Friend ReadOnly Property str15991() As String
            Get
                Return ResourceManager.GetString("str15991", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str160.
        '''</summary>
        Friend ReadOnly Property str160() As String
            Get
                Return ResourceManager.GetString("str160", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1600.
        '''</summary>
        Friend ReadOnly Property str1600() As String
            Get
                Return ResourceManager.GetString("str1600", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16000.
        '''</summary>
        Friend ReadOnly Property str16000() As String
            Get
                Return ResourceManager.GetString("str16000", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16010.
        '''</summary>
        Friend ReadOnly Property str16010() As String
            Get
                Return ResourceManager.GetString("str16010", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16020.
        '''</summary>
        Friend ReadOnly Property str16020() As String
            Get
                Return ResourceManager.GetString("str16020", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16030.
        '''</summary>
        Friend ReadOnly Property str16030() As String
            Get
                Return ResourceManager.GetString("str16030", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16040.
        '''</summary>
        Friend ReadOnly Property str16040() As String
            Get
                Return ResourceManager.GetString("str16040", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16050.
        '''</summary>
        Friend ReadOnly Property str16050() As String
            Get
                Return ResourceManager.GetString("str16050", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16060.
        '''</summary>
        Friend ReadOnly Property str16060() As String
            Get
                Return ResourceManager.GetString("str16060", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16070.
        '''</summary>
        Friend ReadOnly Property str16070() As String
            Get
                Return ResourceManager.GetString("str16070", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16080.
        '''</summary>
        Friend ReadOnly Property str16080() As String
            Get
                Return ResourceManager.GetString("str16080", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16090.
        '''</summary>
        Friend ReadOnly Property str16090() As String
            Get
                Return ResourceManager.GetString("str16090", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1610.
        '''</summary>
        Friend ReadOnly Property str1610() As String
            Get
                Return ResourceManager.GetString("str1610", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16100.
        '''</summary>
        Friend ReadOnly Property str16100() As String
            Get
                Return ResourceManager.GetString("str16100", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16110.
        '''</summary>
        Friend ReadOnly Property str16110() As String
            Get
                Return ResourceManager.GetString("str16110", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16120.
        '''</summary>
        Friend ReadOnly Property str16120() As String
            Get
                Return ResourceManager.GetString("str16120", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16130.
        '''</summary>
        Friend ReadOnly Property str16130() As String
            Get
                Return ResourceManager.GetString("str16130", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16140.
        '''</summary>
        Friend ReadOnly Property str16140() As String
            Get
                Return ResourceManager.GetString("str16140", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16150.
        '''</summary>
        Friend ReadOnly Property str16150() As String
            Get
                Return ResourceManager.GetString("str16150", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16160.
        '''</summary>
        Friend ReadOnly Property str16160() As String
            Get
                Return ResourceManager.GetString("str16160", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16170.
        '''</summary>
        Friend ReadOnly Property str16170() As String
            Get
                Return ResourceManager.GetString("str16170", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16180.
        '''</summary>
        Friend ReadOnly Property str16180() As String
            Get
                Return ResourceManager.GetString("str16180", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16190.
        '''</summary>
        Friend ReadOnly Property str16190() As String
            Get
                Return ResourceManager.GetString("str16190", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1620.
        '''</summary>
        Friend ReadOnly Property str1620() As String
            Get
                Return ResourceManager.GetString("str1620", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16200.
        '''</summary>
        Friend ReadOnly Property str16200() As String
            Get
                Return ResourceManager.GetString("str16200", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16210.
        '''</summary>
        Friend ReadOnly Property str16210() As String
            Get
                Return ResourceManager.GetString("str16210", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16211.
        '''</summary>
        Friend ReadOnly Property str16211() As String
            Get
                Return ResourceManager.GetString("str16211", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16212.
        '''</summary>
        Friend ReadOnly Property str16212() As String
            Get
                Return ResourceManager.GetString("str16212", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16220.
        '''</summary>
        Friend ReadOnly Property str16220() As String
            Get
                Return ResourceManager.GetString("str16220", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16230.
        '''</summary>
        Friend ReadOnly Property str16230() As String
            Get
                Return ResourceManager.GetString("str16230", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16240.
        '''</summary>
        Friend ReadOnly Property str16240() As String
            Get
                Return ResourceManager.GetString("str16240", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16250.
        '''</summary>
        Friend ReadOnly Property str16250() As String
            Get
                Return ResourceManager.GetString("str16250", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16260.
        '''</summary>
        Friend ReadOnly Property str16260() As String
            Get
                Return ResourceManager.GetString("str16260", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16270.
        '''</summary>
        Friend ReadOnly Property str16270() As String
            Get
                Return ResourceManager.GetString("str16270", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16280.
        '''</summary>
        Friend ReadOnly Property str16280() As String
            Get
                Return ResourceManager.GetString("str16280", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16290.
        '''</summary>
        Friend ReadOnly Property str16290() As String
            Get
                Return ResourceManager.GetString("str16290", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1630.
        '''</summary>
        Friend ReadOnly Property str1630() As String
            Get
                Return ResourceManager.GetString("str1630", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16300.
        '''</summary>
        Friend ReadOnly Property str16300() As String
            Get
                Return ResourceManager.GetString("str16300", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16310.
        '''</summary>
        Friend ReadOnly Property str16310() As String
            Get
                Return ResourceManager.GetString("str16310", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16320.
        '''</summary>
        Friend ReadOnly Property str16320() As String
            Get
                Return ResourceManager.GetString("str16320", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16330.
        '''</summary>
        Friend ReadOnly Property str16330() As String
            Get
                Return ResourceManager.GetString("str16330", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16340.
        '''</summary>
        Friend ReadOnly Property str16340() As String
            Get
                Return ResourceManager.GetString("str16340", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16341.
        '''</summary>
        Friend ReadOnly Property str16341() As String
            Get
                Return ResourceManager.GetString("str16341", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16342.
        '''</summary>
        Friend ReadOnly Property str16342() As String
            Get
                Return ResourceManager.GetString("str16342", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16343.
        '''</summary>
        Friend ReadOnly Property str16343() As String
            Get
                Return ResourceManager.GetString("str16343", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16350.
        '''</summary>
        Friend ReadOnly Property str16350() As String
            Get
                Return ResourceManager.GetString("str16350", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16360.
        '''</summary>
        Friend ReadOnly Property str16360() As String
            Get
                Return ResourceManager.GetString("str16360", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16370.
        '''</summary>
        Friend ReadOnly Property str16370() As String
            Get
                Return ResourceManager.GetString("str16370", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16380.
        '''</summary>
        Friend ReadOnly Property str16380() As String
            Get
                Return ResourceManager.GetString("str16380", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16381.
        '''</summary>
        Friend ReadOnly Property str16381() As String
            Get
                Return ResourceManager.GetString("str16381", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16382.
        '''</summary>
        Friend ReadOnly Property str16382() As String
            Get
                Return ResourceManager.GetString("str16382", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16390.
        '''</summary>
        Friend ReadOnly Property str16390() As String
            Get
                Return ResourceManager.GetString("str16390", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1640.
        '''</summary>
        Friend ReadOnly Property str1640() As String
            Get
                Return ResourceManager.GetString("str1640", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16400.
        '''</summary>
        Friend ReadOnly Property str16400() As String
            Get
                Return ResourceManager.GetString("str16400", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16410.
        '''</summary>
        Friend ReadOnly Property str16410() As String
            Get
                Return ResourceManager.GetString("str16410", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16420.
        '''</summary>
        Friend ReadOnly Property str16420() As String
            Get
                Return ResourceManager.GetString("str16420", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16430.
        '''</summary>
        Friend ReadOnly Property str16430() As String
            Get
                Return ResourceManager.GetString("str16430", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16440.
        '''</summary>
        Friend ReadOnly Property str16440() As String
            Get
                Return ResourceManager.GetString("str16440", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16450.
        '''</summary>
        Friend ReadOnly Property str16450() As String
            Get
                Return ResourceManager.GetString("str16450", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16460.
        '''</summary>
        Friend ReadOnly Property str16460() As String
            Get
                Return ResourceManager.GetString("str16460", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16470.
        '''</summary>
        Friend ReadOnly Property str16470() As String
            Get
                Return ResourceManager.GetString("str16470", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16480.
        '''</summary>
        Friend ReadOnly Property str16480() As String
            Get
                Return ResourceManager.GetString("str16480", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16490.
        '''</summary>
        Friend ReadOnly Property str16490() As String
            Get
                Return ResourceManager.GetString("str16490", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1650.
        '''</summary>
        Friend ReadOnly Property str1650() As String
            Get
                Return ResourceManager.GetString("str1650", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16500.
        '''</summary>
        Friend ReadOnly Property str16500() As String
            Get
                Return ResourceManager.GetString("str16500", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16510.
        '''</summary>
        Friend ReadOnly Property str16510() As String
            Get
                Return ResourceManager.GetString("str16510", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16520.
        '''</summary>
        Friend ReadOnly Property str16520() As String
            Get
                Return ResourceManager.GetString("str16520", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16530.
        '''</summary>
        Friend ReadOnly Property str16530() As String
            Get
                Return ResourceManager.GetString("str16530", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16540.
        '''</summary>
        Friend ReadOnly Property str16540() As String
            Get
                Return ResourceManager.GetString("str16540", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16550.
        '''</summary>
        Friend ReadOnly Property str16550() As String
            Get
                Return ResourceManager.GetString("str16550", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16560.
        '''</summary>
        Friend ReadOnly Property str16560() As String
            Get
                Return ResourceManager.GetString("str16560", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16570.
        '''</summary>
        Friend ReadOnly Property str16570() As String
            Get
                Return ResourceManager.GetString("str16570", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16580.
        '''</summary>
        Friend ReadOnly Property str16580() As String
            Get
                Return ResourceManager.GetString("str16580", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16590.
        '''</summary>
        Friend ReadOnly Property str16590() As String
            Get
                Return ResourceManager.GetString("str16590", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16591.
        '''</summary>
        Friend ReadOnly Property str16591() As String
            Get
                Return ResourceManager.GetString("str16591", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str1660.
        '''</summary>
        Friend ReadOnly Property str1660() As String
            Get
                Return ResourceManager.GetString("str1660", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16600.
        '''</summary>
        Friend ReadOnly Property str16600() As String
            Get
                Return ResourceManager.GetString("str16600", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16610.
        '''</summary>
        Friend ReadOnly Property str16610() As String
            Get
                Return ResourceManager.GetString("str16610", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16620.
        '''</summary>
        Friend ReadOnly Property str16620() As String
            Get
                Return ResourceManager.GetString("str16620", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhlada prelozeny retazec zodpovedajuci nazvu str16630.
        '''</summary>
        Friend ReadOnly Property str16630() As String
            Get
                Return ResourceManager.GetString("str16630", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
