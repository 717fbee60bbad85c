#If _MyType <> "Empty" Then

Namespace My.Resources

    Partial Friend Module Resources

        ''' <summary>
        ''' Each property returns the text stored under the key written in its GetString call. The
        ''' key string is what the lookup uses, not the property name. Renaming the property leaves
        ''' the lookup intact, but changing the string points it at a different entry or at none.
        ''' When the key is missing for the culture and for every fallback up to the neutral
        ''' resources, GetString returns Nothing rather than throwing. Callers that concatenate or
        ''' display the value then get an empty or null text with no error. If no resource set can
        ''' be located at all, the call throws MissingManifestResourceException. If the entry exists
        ''' but holds something other than a string, it throws InvalidOperationException.
        ''' </summary>
        Friend ReadOnly Property str16640() As String
            Get
                ' No value is kept between reads, so every read performs a new lookup. A change to
                ' resourceCulture or to the thread's UI culture shows up on the very next read. A
                ' caller reading the same text inside a loop repeats the lookup each time unless
                ' it stores the result itself.
                Return ResourceManager.GetString("str16640", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16650() As String
            Get
                ' The literal is the whole lookup key. resourceCulture is one variable shared by
                ' every getter in this module, so setting it once redirects all of these
                ' properties together rather than just this one.
                Return ResourceManager.GetString("str16650", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Friend limits access to code in the same assembly. Members of a Module are shared, so
        ''' callers need no instance, and inside code that imports the namespace they can name the
        ''' property without the module prefix.
        ''' </summary>
        Friend ReadOnly Property str16660() As String
            Get
                ' When resourceCulture is Nothing, GetString resolves the text through the calling
                ' thread's CurrentUICulture. Two threads running under different UI cultures can
                ' therefore read different text from this same getter at the same moment.
                Return ResourceManager.GetString("str16660", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' There is only a Get block, so no code can assign this property. What it returns changes
        ''' only through the resource entry itself or through the culture that the lookup uses.
        ''' </summary>
        Friend ReadOnly Property str16670() As String
            Get
                ' For a culture of fr-CA, the lookup tries the fr-CA resources, then fr, then the
                ' neutral resources, and returns the first str16670 it meets. A text added only
                ' under fr-CA is therefore never shown to an fr-FR user.
                Return ResourceManager.GetString("str16670", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Text ordering at this spot: "str16670" and "str16680" match for six characters and
        ''' differ at the seventh, 7 against 8, so str16670 comes first and this property follows
        ''' it.
        ''' </summary>
        Friend ReadOnly Property str16680() As String
            Get
                ' The getter adds no formatting, trimming or escaping. The stored text comes back
                ' exactly as written, including any leading or trailing spaces and any placeholder
                ' markers it holds.
                Return ResourceManager.GetString("str16680", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' str16685 and str16686 are keys of their own, placed between str16680 and str16690.
        ''' Lookup is by exact name, so neither falls back to the other or to str16680. A culture
        ''' that lacks one of them gets the neutral-language text for that key, or Nothing if the
        ''' neutral resources lack it too.
        ''' </summary>
        Friend ReadOnly Property str16685() As String
            Get
                ' "str16680" and "str16685" match for seven characters and differ only at the
                ' eighth, 0 against 5. That is why this key follows str16680 directly.
                Return ResourceManager.GetString("str16685", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str16686" follows "str16685" because their eighth characters are 6 and 5. It precedes
        ''' "str16690" because their seventh characters are 8 and 9.
        ''' </summary>
        Friend ReadOnly Property str16686() As String
            Get
                ' If no culture in the chain has this key, the result is Nothing. In that case
                ' str16686.Length throws NullReferenceException, while VB's Len(str16686) returns
                ' 0, so the two ways of measuring the text behave differently.
                Return ResourceManager.GetString("str16686", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' In VB, comparing this result with "" using = gives True both for an empty stored text
        ''' and for Nothing, because VB string comparison treats Nothing as empty. IsNothing is
        ''' needed to tell those two cases apart.
        ''' </summary>
        Friend ReadOnly Property str16690() As String
            Get
                ' .NET strings are immutable, so no caller can alter the stored entry through the
                ' value returned here. Any edit a caller makes to the result produces a new string
                ' and leaves the resource untouched.
                Return ResourceManager.GetString("str16690", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Properties are ordered by comparing keys as text, not as numbers. That is why str1670
        ''' sits between str16690 and str16700. The order has no effect on lookup. It only matters
        ''' for finding an entry by eye, and a new key inserted by numeric value will not land where
        ''' text ordering puts it.
        ''' </summary>
        Friend ReadOnly Property str1670() As String
            Get
                ' The key literal here equals the property name. Searching the code for "str1670"
                ' with its quotes finds just this lookup. Searching without quotes also matches
                ' str16700 through str16790 and other keys that share that prefix.
                Return ResourceManager.GetString("str1670", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str1670" is a prefix of "str16700". When one text is a prefix of another, the shorter
        ''' one sorts first, so this five-digit key comes straight after the four-digit one.
        ''' </summary>
        Friend ReadOnly Property str16700() As String
            Get
                ' A translated str16700 is used only when the resources for that culture hold an
                ' entry with exactly this name. Every other culture receives the neutral text, or
                ' Nothing if the neutral resources lack it too.
                Return ResourceManager.GetString("str16700", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16710() As String
            Get
                ' The key must match with no surrounding spaces. " str16710" or "str16710 " would
                ' be a different name and would find no entry.
                Return ResourceManager.GetString("str16710", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Removing this property while callers still use it breaks the build at each caller.
        ''' Removing only the resource entry keeps the build passing and makes the getter return
        ''' Nothing at run time instead.
        ''' </summary>
        Friend ReadOnly Property str16720() As String
            Get
                ' ResourceManager compares resource names case-sensitively unless its IgnoreCase
                ' property is set. With that default, "STR16720" would not find this entry.
                Return ResourceManager.GetString("str16720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16730() As String
            Get
                ' Code that stores this result in a field keeps the text of the culture active at
                ' that moment. After a culture switch it keeps showing the old text until it reads
                ' the property again.
                Return ResourceManager.GetString("str16730", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16740() As String
            Get
                ' Setting resourceCulture to CultureInfo.InvariantCulture makes this read go
                ' straight to the neutral resources, skipping every culture-specific set.
                Return ResourceManager.GetString("str16740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16750() As String
            Get
                ' A new entry added to the resources, for example a str16755, is not reachable
                ' through a property of this module until a getter like this one exists for it.
                ' Until then, only a direct GetString call with its literal reads it.
                Return ResourceManager.GetString("str16750", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16760() As String
            Get
                ' This getter takes no arguments, so the culture cannot be chosen per call. To
                ' read str16760 in one specific culture without touching resourceCulture, call
                ' ResourceManager.GetString with the same literal and an explicit CultureInfo.
                Return ResourceManager.GetString("str16760", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16770() As String
            Get
                Return ResourceManager.GetString("str16770", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16780() As String
            Get
                Return ResourceManager.GetString("str16780", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str16790" ends the run of five-digit keys that begin with "str167". The next key,
        ''' str1680, sorts after it because their sixth characters are 7 and 8.
        ''' </summary>
        Friend ReadOnly Property str16790() As String
            Get
                Return ResourceManager.GetString("str16790", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str1680" sorts before "str16800" because it is that key's prefix. It sorts after
        ''' "str16790" at the sixth character, so it sits exactly between the two.
        ''' </summary>
        Friend ReadOnly Property str1680() As String
            Get
                ' This four-digit key and str16800 read unrelated entries. A caller that expects
                ' one and receives the other sees no exception, only different text.
                Return ResourceManager.GetString("str1680", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16800() As String
            Get
                Return ResourceManager.GetString("str16800", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Nothing here checks the result. A missing entry therefore surfaces wherever a caller
        ''' first dereferences the value, not inside this getter.
        ''' </summary>
        Friend ReadOnly Property str16810() As String
            Get
                Return ResourceManager.GetString("str16810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16820() As String
            Get
                Return ResourceManager.GetString("str16820", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Using this value as a dictionary key or in a Select Case ties program logic to
        ''' translated text. The same call returns different strings under different cultures, so
        ''' such comparisons hold for one culture only.
        ''' </summary>
        Friend ReadOnly Property str16830() As String
            Get
                Return ResourceManager.GetString("str16830", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str16840" precedes "str1685" at the seventh character, 4 against 5, after the first six
        ''' characters match.
        ''' </summary>
        Friend ReadOnly Property str16840() As String
            Get
                Return ResourceManager.GetString("str16840", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Keys alternate here between four and five digits: str1685, str16850, str1686, str16860.
        ''' Each four-digit key is a prefix of the five-digit key after it. Each five-digit key
        ''' loses to the next four-digit key at the seventh character; for "str16850" and "str1686"
        ''' that is 5 against 6.
        ''' </summary>
        Friend ReadOnly Property str1685() As String
            Get
                ' Passing this result as the format argument of String.Format throws
                ' ArgumentNullException when the key is missing everywhere. Plain concatenation
                ' with & instead carries on, treating Nothing as an empty string.
                Return ResourceManager.GetString("str1685", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16850() As String
            Get
                Return ResourceManager.GetString("str16850", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1686() As String
            Get
                ' A culture that supplies str1686 but not str1685 mixes translated and neutral
                ' text wherever both appear. Each entry is translated on its own.
                Return ResourceManager.GetString("str1686", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16860() As String
            Get
                Return ResourceManager.GetString("str16860", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' For de-AT, the chain runs de-AT, then de, then the neutral resources. Adding the entry
        ''' under de alone covers both de-AT and de-CH readers of this key.
        ''' </summary>
        Friend ReadOnly Property str16870() As String
            Get
                Return ResourceManager.GetString("str16870", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16880() As String
            Get
                Return ResourceManager.GetString("str16880", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str16890" precedes "str1690" at the sixth character, 8 against 9, which closes the
        ''' str1689 range.
        ''' </summary>
        Friend ReadOnly Property str16890() As String
            Get
                Return ResourceManager.GetString("str16890", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1690() As String
            Get
                Return ResourceManager.GetString("str1690", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str16900" follows "str1690" as its extension. "str16901" then follows "str16900" at the
        ''' eighth character, 0 against 1.
        ''' </summary>
        Friend ReadOnly Property str16900() As String
            Get
                Return ResourceManager.GetString("str16900", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' str16900 and str16901 are two unrelated entries as far as this code goes. Nothing here
        ''' groups keys that share a prefix or picks one of them based on a condition. The same
        ''' holds for str16910, str16911 and str16912, and for the str16961 to str16967 run below.
        ''' </summary>
        Friend ReadOnly Property str16901() As String
            Get
                ' Where str16900 is translated for a culture and str16901 is not, screens that use
                ' both show one translated text beside one neutral text.
                Return ResourceManager.GetString("str16901", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str16910" comes after "str16901" at the seventh character, 0 against 1.
        ''' </summary>
        Friend ReadOnly Property str16910() As String
            Get
                Return ResourceManager.GetString("str16910", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str16911" and "str16912" follow str16910 at the eighth character, taking 0, 1 and 2 in
        ''' turn.
        ''' </summary>
        Friend ReadOnly Property str16911() As String
            Get
                Return ResourceManager.GetString("str16911", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16912() As String
            Get
                Return ResourceManager.GetString("str16912", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' String.IsNullOrEmpty on this result catches both a missing key and an entry stored as
        ''' empty text in a single test.
        ''' </summary>
        Friend ReadOnly Property str16920() As String
            Get
                Return ResourceManager.GetString("str16920", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16930() As String
            Get
                Return ResourceManager.GetString("str16930", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16940() As String
            Get
                Return ResourceManager.GetString("str16940", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16950() As String
            Get
                Return ResourceManager.GetString("str16950", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str16960" precedes "str16961" through "str16967" on the eighth character, 0 and then 1
        ''' to 7. str16970 follows the whole group at the seventh character, 6 against 7.
        ''' </summary>
        Friend ReadOnly Property str16960() As String
            Get
                Return ResourceManager.GetString("str16960", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16961() As String
            Get
                Return ResourceManager.GetString("str16961", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A caller that picks among str16961 to str16967 by building a key at run time would have
        ''' to call ResourceManager.GetString itself, since each property here is bound to one fixed
        ''' literal.
        ''' </summary>
        Friend ReadOnly Property str16962() As String
            Get
                Return ResourceManager.GetString("str16962", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16963() As String
            Get
                Return ResourceManager.GetString("str16963", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16964() As String
            Get
                Return ResourceManager.GetString("str16964", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reading the text inside a tight loop repeats the full culture lookup on each pass. A
        ''' local variable assigned once before the loop avoids that cost.
        ''' </summary>
        Friend ReadOnly Property str16965() As String
            Get
                Return ResourceManager.GetString("str16965", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16966() As String
            Get
                Return ResourceManager.GetString("str16966", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16967() As String
            Get
                Return ResourceManager.GetString("str16967", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str16970" follows "str16967" at the seventh character, 7 against 6, and it precedes
        ''' "str16980" at the same position.
        ''' </summary>
        Friend ReadOnly Property str16970() As String
            Get
                Return ResourceManager.GetString("str16970", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str16980() As String
            Get
                Return ResourceManager.GetString("str16980", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str16990" ends the str169 range. str170 sorts after it because the two keys already
        ''' differ at the fifth character, 6 against 7.
        ''' </summary>
        Friend ReadOnly Property str16990() As String
            Get
                Return ResourceManager.GetString("str16990", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' str170, str1700 and str17000 are three distinct keys that differ only in trailing zeros.
        ''' An extra or missing zero in a key string silently reads a different text, or returns
        ''' Nothing, and raises no error in either case. Text ordering also explains why str170
        ''' comes right after str16990.
        ''' </summary>
        Friend ReadOnly Property str170() As String
            Get
                ' "str170" is also the start of "str1700" and "str17000". A partial
                ' find-and-replace on "str170" would rewrite those key literals as well and
                ' silently redirect their getters.
                Return ResourceManager.GetString("str170", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str170" is a prefix of "str1700", which is a prefix of "str17000". With prefixes the
        ''' shorter text sorts first, which gives this order.
        ''' </summary>
        Friend ReadOnly Property str1700() As String
            Get
                Return ResourceManager.GetString("str1700", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17000" precedes "str17010" at the seventh character, 0 against 1, so the five-digit
        ''' run continues from here.
        ''' </summary>
        Friend ReadOnly Property str17000() As String
            Get
                Return ResourceManager.GetString("str17000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17010() As String
            Get
                Return ResourceManager.GetString("str17010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17020() As String
            Get
                Return ResourceManager.GetString("str17020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17030() As String
            Get
                Return ResourceManager.GetString("str17030", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The value is a plain String with no culture tag attached. Once returned, nothing records
        ''' which culture in the chain actually supplied it.
        ''' </summary>
        Friend ReadOnly Property str17040() As String
            Get
                Return ResourceManager.GetString("str17040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17050() As String
            Get
                Return ResourceManager.GetString("str17050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17060() As String
            Get
                Return ResourceManager.GetString("str17060", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17070() As String
            Get
                Return ResourceManager.GetString("str17070", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17080() As String
            Get
                Return ResourceManager.GetString("str17080", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17090() As String
            Get
                Return ResourceManager.GetString("str17090", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' str171 and str1710 follow the same pattern as str170 and str1700. Comparing as text,
        ''' "str171" is shorter than "str1710" and sorts first, which places it after str17090 and
        ''' before str1710.
        ''' </summary>
        Friend ReadOnly Property str171() As String
            Get
                Return ResourceManager.GetString("str171", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1710() As String
            Get
                Return ResourceManager.GetString("str1710", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17100" comes after "str1710" as its extension. All three of str171, str1710 and
        ''' str17100 need their own entry in each culture that translates them.
        ''' </summary>
        Friend ReadOnly Property str17100() As String
            Get
                Return ResourceManager.GetString("str17100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17110() As String
            Get
                Return ResourceManager.GetString("str17110", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Under a culture with no resources of its own, such as one that has no satellite set,
        ''' every read here falls through to the neutral text without any error.
        ''' </summary>
        Friend ReadOnly Property str17120() As String
            Get
                Return ResourceManager.GetString("str17120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17130() As String
            Get
                Return ResourceManager.GetString("str17130", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A missing key and a key whose stored text is empty look the same to callers that only
        ''' concatenate. Only a direct check for Nothing tells them apart.
        ''' </summary>
        Friend ReadOnly Property str17140() As String
            Get
                Return ResourceManager.GetString("str17140", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17150() As String
            Get
                Return ResourceManager.GetString("str17150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17160() As String
            Get
                Return ResourceManager.GetString("str17160", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17170() As String
            Get
                Return ResourceManager.GetString("str17170", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17180() As String
            Get
                Return ResourceManager.GetString("str17180", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17190() As String
            Get
                Return ResourceManager.GetString("str17190", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17190" precedes "str172" at the sixth character, 1 against 2. str172 then leads
        ''' str1720 and str17200 as their prefix.
        ''' </summary>
        Friend ReadOnly Property str172() As String
            Get
                ' str172, str1720 and str17200 are separate entries. Supplying a translation for
                ' one of them leaves the other two on neutral text.
                Return ResourceManager.GetString("str172", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1720() As String
            Get
                Return ResourceManager.GetString("str1720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17200() As String
            Get
                Return ResourceManager.GetString("str17200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17210() As String
            Get
                Return ResourceManager.GetString("str17210", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17220" precedes "str17221" only at the eighth character, 0 against 1. A one-digit
        ''' slip between the two reads the other entry with no error.
        ''' </summary>
        Friend ReadOnly Property str17220() As String
            Get
                Return ResourceManager.GetString("str17220", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' str17221 is a separate key next to str17220, not an alternate form of it. Translating
        ''' one does not cover the other.
        ''' </summary>
        Friend ReadOnly Property str17221() As String
            Get
                Return ResourceManager.GetString("str17221", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17230" follows "str17221" at the seventh character, 2 against 3.
        ''' </summary>
        Friend ReadOnly Property str17230() As String
            Get
                Return ResourceManager.GetString("str17230", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17240() As String
            Get
                Return ResourceManager.GetString("str17240", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17250() As String
            Get
                Return ResourceManager.GetString("str17250", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17260() As String
            Get
                Return ResourceManager.GetString("str17260", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17270() As String
            Get
                Return ResourceManager.GetString("str17270", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17280() As String
            Get
                Return ResourceManager.GetString("str17280", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17285" sits between str17280 and str17290. Against the first, the eighth characters
        ''' are 0 and 5. Against the second, the seventh characters are 8 and 9.
        ''' </summary>
        Friend ReadOnly Property str17285() As String
            Get
                Return ResourceManager.GetString("str17285", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17290" precedes "str1730" at the sixth character, 2 against 3.
        ''' </summary>
        Friend ReadOnly Property str17290() As String
            Get
                Return ResourceManager.GetString("str17290", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1730() As String
            Get
                ' This key shares its first seven characters with str17300 to str17390. Only an
                ' exact match reads this entry, so none of those is used in its place.
                Return ResourceManager.GetString("str1730", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17300() As String
            Get
                Return ResourceManager.GetString("str17300", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17310() As String
            Get
                Return ResourceManager.GetString("str17310", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Because resourceCulture is shared, a change made by any caller while another thread is
        ''' reading alters which culture this read uses. The result depends on the order of the two
        ''' actions.
        ''' </summary>
        Friend ReadOnly Property str17320() As String
            Get
                Return ResourceManager.GetString("str17320", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17330() As String
            Get
                Return ResourceManager.GetString("str17330", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17340() As String
            Get
                Return ResourceManager.GetString("str17340", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17350() As String
            Get
                Return ResourceManager.GetString("str17350", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' If the entry holds text with embedded line breaks, they come back unchanged. This getter
        ''' does no line-ending conversion.
        ''' </summary>
        Friend ReadOnly Property str17360() As String
            Get
                Return ResourceManager.GetString("str17360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17370() As String
            Get
                Return ResourceManager.GetString("str17370", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17380() As String
            Get
                Return ResourceManager.GetString("str17380", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17390() As String
            Get
                Return ResourceManager.GetString("str17390", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17390" precedes "str1740" at the sixth character, 3 against 4. The four-digit key
        ''' then leads str17400.
        ''' </summary>
        Friend ReadOnly Property str1740() As String
            Get
                Return ResourceManager.GetString("str1740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17400() As String
            Get
                Return ResourceManager.GetString("str17400", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17410() As String
            Get
                Return ResourceManager.GetString("str17410", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Callers that need the text in a fixed culture regardless of the user's settings should
        ''' call GetString with an explicit culture instead. This getter follows whatever
        ''' resourceCulture or CurrentUICulture holds at the time.
        ''' </summary>
        Friend ReadOnly Property str17420() As String
            Get
                Return ResourceManager.GetString("str17420", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17430() As String
            Get
                Return ResourceManager.GetString("str17430", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17440() As String
            Get
                Return ResourceManager.GetString("str17440", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17450() As String
            Get
                Return ResourceManager.GetString("str17450", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' An empty string stored under this key is returned as empty, not as Nothing. Only a key
        ''' that is missing from every culture in the chain gives Nothing.
        ''' </summary>
        Friend ReadOnly Property str17460() As String
            Get
                Return ResourceManager.GetString("str17460", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17470() As String
            Get
                Return ResourceManager.GetString("str17470", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17480() As String
            Get
                Return ResourceManager.GetString("str17480", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17490() As String
            Get
                Return ResourceManager.GetString("str17490", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17490" precedes "str1750" at the sixth character, 4 against 5, and "str1750"
        ''' precedes "str17500" as its prefix.
        ''' </summary>
        Friend ReadOnly Property str1750() As String
            Get
                Return ResourceManager.GetString("str1750", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17500() As String
            Get
                Return ResourceManager.GetString("str17500", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17510" precedes "str17519" at the eighth character, 0 against 9.
        ''' </summary>
        Friend ReadOnly Property str17510() As String
            Get
                Return ResourceManager.GetString("str17510", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' str17519 sorts before str17520 and str17521. Each of the three must exist in every
        ''' culture that is meant to show its own text for it.
        ''' </summary>
        Friend ReadOnly Property str17519() As String
            Get
                Return ResourceManager.GetString("str17519", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17519" precedes "str17520" at the seventh character, 1 against 2, although 17519 is
        ''' numerically just below 17520 as well.
        ''' </summary>
        Friend ReadOnly Property str17520() As String
            Get
                Return ResourceManager.GetString("str17520", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17521" follows "str17520" at the eighth character, 1 against 0.
        ''' </summary>
        Friend ReadOnly Property str17521() As String
            Get
                Return ResourceManager.GetString("str17521", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17530() As String
            Get
                Return ResourceManager.GetString("str17530", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17540() As String
            Get
                Return ResourceManager.GetString("str17540", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A renamed resource entry with an unchanged key literal here compiles fine and returns
        ''' Nothing. The key must be edited in both places together.
        ''' </summary>
        Friend ReadOnly Property str17550() As String
            Get
                Return ResourceManager.GetString("str17550", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17560() As String
            Get
                Return ResourceManager.GetString("str17560", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17570() As String
            Get
                Return ResourceManager.GetString("str17570", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17580() As String
            Get
                Return ResourceManager.GetString("str17580", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17590() As String
            Get
                Return ResourceManager.GetString("str17590", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17590" precedes "str1760" at the sixth character, 5 against 6.
        ''' </summary>
        Friend ReadOnly Property str1760() As String
            Get
                Return ResourceManager.GetString("str1760", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17600() As String
            Get
                Return ResourceManager.GetString("str17600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17610() As String
            Get
                Return ResourceManager.GetString("str17610", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' This property and str1762-style shorter keys never share entries. Each literal names
        ''' exactly one resource, and lookup does no prefix or partial matching.
        ''' </summary>
        Friend ReadOnly Property str17620() As String
            Get
                Return ResourceManager.GetString("str17620", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17630() As String
            Get
                Return ResourceManager.GetString("str17630", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17640() As String
            Get
                Return ResourceManager.GetString("str17640", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17650() As String
            Get
                Return ResourceManager.GetString("str17650", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' With the neutral resources holding every key, a user's culture can only change which
        ''' text is shown, never whether text exists. Missing neutral entries are what produce
        ''' Nothing.
        ''' </summary>
        Friend ReadOnly Property str17660() As String
            Get
                Return ResourceManager.GetString("str17660", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17670() As String
            Get
                Return ResourceManager.GetString("str17670", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17680() As String
            Get
                Return ResourceManager.GetString("str17680", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17690() As String
            Get
                Return ResourceManager.GetString("str17690", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17690" precedes "str1770" at the sixth character, 6 against 7.
        ''' </summary>
        Friend ReadOnly Property str1770() As String
            Get
                Return ResourceManager.GetString("str1770", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17700() As String
            Get
                Return ResourceManager.GetString("str17700", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17710() As String
            Get
                Return ResourceManager.GetString("str17710", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each property's getter is independent. Reading str17720 does not prefetch or warm any
        ''' neighbouring key as far as this code goes.
        ''' </summary>
        Friend ReadOnly Property str17720() As String
            Get
                Return ResourceManager.GetString("str17720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17730() As String
            Get
                Return ResourceManager.GetString("str17730", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17740() As String
            Get
                Return ResourceManager.GetString("str17740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17750() As String
            Get
                Return ResourceManager.GetString("str17750", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Localized text can be longer than the neutral text. Callers laying out fixed-width
        ''' fields with this value must allow for the longest translation, not the neutral one.
        ''' </summary>
        Friend ReadOnly Property str17760() As String
            Get
                Return ResourceManager.GetString("str17760", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17770() As String
            Get
                Return ResourceManager.GetString("str17770", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17780() As String
            Get
                Return ResourceManager.GetString("str17780", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17790() As String
            Get
                Return ResourceManager.GetString("str17790", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17790" precedes "str1780" at the sixth character, 7 against 8.
        ''' </summary>
        Friend ReadOnly Property str1780() As String
            Get
                Return ResourceManager.GetString("str1780", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17800() As String
            Get
                Return ResourceManager.GetString("str17800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17810() As String
            Get
                Return ResourceManager.GetString("str17810", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Swapping this getter's literal for a neighbour such as "str17830" still compiles and
        ''' runs. It just reads the other text, so only the displayed output shows the mistake.
        ''' </summary>
        Friend ReadOnly Property str17820() As String
            Get
                Return ResourceManager.GetString("str17820", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17830() As String
            Get
                Return ResourceManager.GetString("str17830", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17840() As String
            Get
                Return ResourceManager.GetString("str17840", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17850() As String
            Get
                Return ResourceManager.GetString("str17850", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17860() As String
            Get
                Return ResourceManager.GetString("str17860", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17861" follows "str17860" at the eighth character, 1 against 0. It is the only such
        ''' extra key in the str1786 group.
        ''' </summary>
        Friend ReadOnly Property str17861() As String
            Get
                Return ResourceManager.GetString("str17861", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17870" follows "str17861" at the seventh character, 7 against 6.
        ''' </summary>
        Friend ReadOnly Property str17870() As String
            Get
                Return ResourceManager.GetString("str17870", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17880() As String
            Get
                Return ResourceManager.GetString("str17880", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17890() As String
            Get
                Return ResourceManager.GetString("str17890", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17890" precedes "str1790" at the sixth character, 8 against 9.
        ''' </summary>
        Friend ReadOnly Property str1790() As String
            Get
                Return ResourceManager.GetString("str1790", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17900() As String
            Get
                Return ResourceManager.GetString("str17900", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17910() As String
            Get
                Return ResourceManager.GetString("str17910", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17920() As String
            Get
                Return ResourceManager.GetString("str17920", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17930() As String
            Get
                Return ResourceManager.GetString("str17930", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A caller comparing this result with a literal English text works only while the neutral
        ''' text is shown. Under a translated culture the comparison fails.
        ''' </summary>
        Friend ReadOnly Property str17940() As String
            Get
                Return ResourceManager.GetString("str17940", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17950() As String
            Get
                Return ResourceManager.GetString("str17950", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17960() As String
            Get
                Return ResourceManager.GetString("str17960", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17970() As String
            Get
                Return ResourceManager.GetString("str17970", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str17980() As String
            Get
                Return ResourceManager.GetString("str17980", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str17990" closes the str17 range. str180 follows it at the fifth character, 7 against
        ''' 8.
        ''' </summary>
        Friend ReadOnly Property str17990() As String
            Get
                Return ResourceManager.GetString("str17990", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' str180, str1800 and str18000 are three distinct keys differing only by trailing zeros,
        ''' like the str170 group above. Copying a getter and editing only part of its key string is
        ''' an easy way to read the wrong entry.
        ''' </summary>
        Friend ReadOnly Property str180() As String
            Get
                Return ResourceManager.GetString("str180", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str180" prefixes "str1800", which prefixes "str18000". Shorter texts sort first, which
        ''' fixes this order.
        ''' </summary>
        Friend ReadOnly Property str1800() As String
            Get
                Return ResourceManager.GetString("str1800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18000() As String
            Get
                Return ResourceManager.GetString("str18000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18010() As String
            Get
                Return ResourceManager.GetString("str18010", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18020" follows "str18010" at the seventh character, 2 against 1.
        ''' </summary>
        Friend ReadOnly Property str18020() As String
            Get
                Return ResourceManager.GetString("str18020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18030() As String
            Get
                Return ResourceManager.GetString("str18030", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18040() As String
            Get
                Return ResourceManager.GetString("str18040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18050() As String
            Get
                Return ResourceManager.GetString("str18050", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Like every getter here, this one returns a String typed value. The entry must be stored
        ''' as a string in each culture's resources for the call to succeed.
        ''' </summary>
        Friend ReadOnly Property str18060() As String
            Get
                Return ResourceManager.GetString("str18060", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18070() As String
            Get
                Return ResourceManager.GetString("str18070", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18080() As String
            Get
                Return ResourceManager.GetString("str18080", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18090() As String
            Get
                Return ResourceManager.GetString("str18090", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18090" precedes "str1810" at the sixth character, 0 against 1. The four-digit key
        ''' then prefixes str18100.
        ''' </summary>
        Friend ReadOnly Property str1810() As String
            Get
                Return ResourceManager.GetString("str1810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18100() As String
            Get
                Return ResourceManager.GetString("str18100", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' str18101 is its own entry beside str18100, with no fallback from one to the other. The
        ''' same applies to the str18151 and str18152 pair that follows str18150.
        ''' </summary>
        Friend ReadOnly Property str18101() As String
            Get
                Return ResourceManager.GetString("str18101", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18110" follows "str18101" at the seventh character, 1 against 0.
        ''' </summary>
        Friend ReadOnly Property str18110() As String
            Get
                Return ResourceManager.GetString("str18110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18120() As String
            Get
                Return ResourceManager.GetString("str18120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18130() As String
            Get
                Return ResourceManager.GetString("str18130", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18140() As String
            Get
                Return ResourceManager.GetString("str18140", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18150() As String
            Get
                Return ResourceManager.GetString("str18150", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18151" and "str18152" follow "str18150" at the eighth character, 1 and 2 against 0.
        ''' </summary>
        Friend ReadOnly Property str18151() As String
            Get
                Return ResourceManager.GetString("str18151", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18152() As String
            Get
                Return ResourceManager.GetString("str18152", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18160" follows "str18152" at the seventh character, 6 against 5.
        ''' </summary>
        Friend ReadOnly Property str18160() As String
            Get
                Return ResourceManager.GetString("str18160", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18170() As String
            Get
                Return ResourceManager.GetString("str18170", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18180() As String
            Get
                Return ResourceManager.GetString("str18180", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18190() As String
            Get
                Return ResourceManager.GetString("str18190", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18190" precedes "str1820" at the sixth character, 1 against 2.
        ''' </summary>
        Friend ReadOnly Property str1820() As String
            Get
                Return ResourceManager.GetString("str1820", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18200() As String
            Get
                Return ResourceManager.GetString("str18200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18210() As String
            Get
                Return ResourceManager.GetString("str18210", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A translation with fewer words or different punctuation is returned exactly as stored.
        ''' This getter never checks it against the neutral text.
        ''' </summary>
        Friend ReadOnly Property str18220() As String
            Get
                Return ResourceManager.GetString("str18220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18230() As String
            Get
                Return ResourceManager.GetString("str18230", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18240() As String
            Get
                Return ResourceManager.GetString("str18240", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18250() As String
            Get
                Return ResourceManager.GetString("str18250", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18260() As String
            Get
                Return ResourceManager.GetString("str18260", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18270() As String
            Get
                Return ResourceManager.GetString("str18270", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18280() As String
            Get
                Return ResourceManager.GetString("str18280", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18290() As String
            Get
                Return ResourceManager.GetString("str18290", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18290" precedes "str1830" at the sixth character, 2 against 3.
        ''' </summary>
        Friend ReadOnly Property str1830() As String
            Get
                Return ResourceManager.GetString("str1830", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18300() As String
            Get
                Return ResourceManager.GetString("str18300", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18310() As String
            Get
                Return ResourceManager.GetString("str18310", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18320() As String
            Get
                Return ResourceManager.GetString("str18320", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reading this property twice within one statement performs two lookups. If
        ''' resourceCulture changes between them, the two reads can disagree.
        ''' </summary>
        Friend ReadOnly Property str18330() As String
            Get
                Return ResourceManager.GetString("str18330", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18340() As String
            Get
                Return ResourceManager.GetString("str18340", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18350() As String
            Get
                Return ResourceManager.GetString("str18350", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18360() As String
            Get
                Return ResourceManager.GetString("str18360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18370() As String
            Get
                Return ResourceManager.GetString("str18370", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18380() As String
            Get
                Return ResourceManager.GetString("str18380", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18390() As String
            Get
                Return ResourceManager.GetString("str18390", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18390" precedes "str1840" at the sixth character, 3 against 4.
        ''' </summary>
        Friend ReadOnly Property str1840() As String
            Get
                Return ResourceManager.GetString("str1840", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18400() As String
            Get
                Return ResourceManager.GetString("str18400", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18410() As String
            Get
                Return ResourceManager.GetString("str18410", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18420() As String
            Get
                Return ResourceManager.GetString("str18420", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each key here is resolved independently at call time. A culture may supply str18430 but
        ''' lack str18420, and each read falls back on its own.
        ''' </summary>
        Friend ReadOnly Property str18430() As String
            Get
                Return ResourceManager.GetString("str18430", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18440() As String
            Get
                Return ResourceManager.GetString("str18440", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18450() As String
            Get
                Return ResourceManager.GetString("str18450", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18460() As String
            Get
                Return ResourceManager.GetString("str18460", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18470() As String
            Get
                Return ResourceManager.GetString("str18470", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18480() As String
            Get
                Return ResourceManager.GetString("str18480", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18490() As String
            Get
                Return ResourceManager.GetString("str18490", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18490" precedes "str1850" at the sixth character, 4 against 5. The four-digit key
        ''' then leads str18500.
        ''' </summary>
        Friend ReadOnly Property str1850() As String
            Get
                Return ResourceManager.GetString("str1850", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18500() As String
            Get
                Return ResourceManager.GetString("str18500", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18510() As String
            Get
                Return ResourceManager.GetString("str18510", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18520() As String
            Get
                Return ResourceManager.GetString("str18520", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Deleting a culture's whole resource set makes this read fall back to the parent culture
        ''' and then to the neutral text, not throw, as long as the neutral resources remain.
        ''' </summary>
        Friend ReadOnly Property str18530() As String
            Get
                Return ResourceManager.GetString("str18530", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18540() As String
            Get
                Return ResourceManager.GetString("str18540", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18550() As String
            Get
                Return ResourceManager.GetString("str18550", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18560() As String
            Get
                Return ResourceManager.GetString("str18560", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18570() As String
            Get
                Return ResourceManager.GetString("str18570", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18580() As String
            Get
                Return ResourceManager.GetString("str18580", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' From here to str18711, many keys come in pairs such as str18580 and str18581, or
        ''' str18600 and str18601. Every key, including the one ending in 1, is looked up
        ''' independently. A culture's resources need an entry for each key, or that culture falls
        ''' back to the neutral text for that key alone.
        ''' </summary>
        Friend ReadOnly Property str18581() As String
            Get
                Return ResourceManager.GetString("str18581", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18582" makes the str1858 group three keys, with eighth characters 0, 1 and 2. Each
        ''' one is read independently like the pairs around it.
        ''' </summary>
        Friend ReadOnly Property str18582() As String
            Get
                Return ResourceManager.GetString("str18582", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18590" follows "str18582" at the seventh character, 9 against 8.
        ''' </summary>
        Friend ReadOnly Property str18590() As String
            Get
                Return ResourceManager.GetString("str18590", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18591() As String
            Get
                Return ResourceManager.GetString("str18591", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str1860" comes after "str18591" at the sixth character, 6 against 5.
        ''' </summary>
        Friend ReadOnly Property str1860() As String
            Get
                Return ResourceManager.GetString("str1860", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18600" follows "str1860" as its extension, and "str18601" follows it at the eighth
        ''' character.
        ''' </summary>
        Friend ReadOnly Property str18600() As String
            Get
                Return ResourceManager.GetString("str18600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18601() As String
            Get
                Return ResourceManager.GetString("str18601", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18610() As String
            Get
                Return ResourceManager.GetString("str18610", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18611() As String
            Get
                Return ResourceManager.GetString("str18611", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18620() As String
            Get
                Return ResourceManager.GetString("str18620", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A culture that translates only the keys ending in 0 in these pairs leaves every key
        ''' ending in 1 on neutral text.
        ''' </summary>
        Friend ReadOnly Property str18621() As String
            Get
                Return ResourceManager.GetString("str18621", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18630() As String
            Get
                Return ResourceManager.GetString("str18630", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18631() As String
            Get
                Return ResourceManager.GetString("str18631", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18640() As String
            Get
                Return ResourceManager.GetString("str18640", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18641() As String
            Get
                Return ResourceManager.GetString("str18641", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18650() As String
            Get
                Return ResourceManager.GetString("str18650", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18651" precedes "str18660" at the seventh character, 5 against 6. The same step
        ''' separates each pair from the next.
        ''' </summary>
        Friend ReadOnly Property str18651() As String
            Get
                Return ResourceManager.GetString("str18651", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18660() As String
            Get
                Return ResourceManager.GetString("str18660", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18661() As String
            Get
                Return ResourceManager.GetString("str18661", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18670() As String
            Get
                Return ResourceManager.GetString("str18670", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18671() As String
            Get
                Return ResourceManager.GetString("str18671", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18680() As String
            Get
                Return ResourceManager.GetString("str18680", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Swapping the 0 and 1 endings between two paired getters still compiles. Each property
        ''' would then silently return its partner's text.
        ''' </summary>
        Friend ReadOnly Property str18681() As String
            Get
                Return ResourceManager.GetString("str18681", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18690() As String
            Get
                Return ResourceManager.GetString("str18690", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18691() As String
            Get
                Return ResourceManager.GetString("str18691", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' str1870 sorts between str18691 and str18700 because comparison is by text. A four-digit
        ''' key lands inside the five-digit run that shares its first characters.
        ''' </summary>
        Friend ReadOnly Property str1870() As String
            Get
                Return ResourceManager.GetString("str1870", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str1870" prefixes "str18700", so the four-digit key comes first and the five-digit one
        ''' right after it.
        ''' </summary>
        Friend ReadOnly Property str18700() As String
            Get
                Return ResourceManager.GetString("str18700", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18701() As String
            Get
                Return ResourceManager.GetString("str18701", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18710() As String
            Get
                Return ResourceManager.GetString("str18710", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18711() As String
            Get
                Return ResourceManager.GetString("str18711", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18720" follows "str18711" at the seventh character, 2 against 1. From here on the
        ''' keys return to steps of ten with no paired entries.
        ''' </summary>
        Friend ReadOnly Property str18720() As String
            Get
                Return ResourceManager.GetString("str18720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18730() As String
            Get
                Return ResourceManager.GetString("str18730", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18740() As String
            Get
                Return ResourceManager.GetString("str18740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18750() As String
            Get
                Return ResourceManager.GetString("str18750", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18760() As String
            Get
                Return ResourceManager.GetString("str18760", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18770() As String
            Get
                Return ResourceManager.GetString("str18770", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18780() As String
            Get
                Return ResourceManager.GetString("str18780", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18790() As String
            Get
                Return ResourceManager.GetString("str18790", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' "str18790" precedes "str1880" at the sixth character, 7 against 8. The four-digit key
        ''' then prefixes str18800.
        ''' </summary>
        Friend ReadOnly Property str1880() As String
            Get
                Return ResourceManager.GetString("str1880", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18800() As String
            Get
                Return ResourceManager.GetString("str18800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18810() As String
            Get
                Return ResourceManager.GetString("str18810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18820() As String
            Get
                Return ResourceManager.GetString("str18820", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18830() As String
            Get
                Return ResourceManager.GetString("str18830", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str18840() As String
            Get
                ' "str18840" precedes "str18850" at the seventh character, 4 against 5.
                Return ResourceManager.GetString("str18840", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' This is the last property in the module. Another partial part of this module can still
        ''' add further keys or provide ResourceManager itself. A getter added here must use a key
        ''' that already exists in the resources, or it will return Nothing at run time.
        ''' </summary>
        Friend ReadOnly Property str18850() As String
            Get
                ' The last getter behaves exactly like the first. It makes one GetString call with
                ' its own literal and the shared resourceCulture, with the same fallback chain and
                ' the same Nothing result for a key missing everywhere.
                Return ResourceManager.GetString("str18850", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
#End If
