' Holds the program's licence state in the shared IsLicensed flag, which ReadLicenseInformation
' sets, and a private nested Decoder class with a string lookup table. The Decoder's one method
' compares an input key against a fixed set of keys produced at call time by
' NativeLibraryLoader.DecodeBase64Text, and returns another decoded value chosen by which group
' the key falls in. Nothing in the class keeps decoded text between calls, so each lookup repeats
' its decoding work. ReadLicenseInformation does not consult the Decoder and only writes
' IsLicensed, so the order in which the two are used does not affect the flag.
Partial Friend NotInheritable Class License

    Partial Private Class Decoder

        ''' <summary>
        ''' Maps one key string to one result string through a 256-entry table arranged as 16 groups
        ''' of 16 keys. Both the keys and the results are stored encoded and are passed through
        ''' NativeLibraryLoader.DecodeBase64Text each time the method runs. Nothing is cached, so
        ''' the cost grows with how far down the table a key sits. The NoInlining attribute makes
        ''' the JIT keep this method as a separate call instead of folding it into a caller.
        ''' </summary>
        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)> Private Shared Function DecodeHex019(ByVal ThisKey As String) As String
            ' Visual Basic checks the Case expressions from top to bottom and stops at the first
            ' match, decoding each key only when it is reached. A key in the first group costs at
            ' most 16 decode calls, one in the last group up to 256, and a key that matches
            ' nothing costs all 256. Comparisons follow the Option Compare setting in effect,
            ' which is ordinal and case-sensitive when the default, Binary, applies.
            Select Case ThisKey
                ' Each of the 16 Case lists holds exactly 16 keys, and every key in a list yields
                ' that list's single result. If the same encoded key text appeared in two lists,
                ' only the earlier case could ever return for it. Any new key should therefore go
                ' into exactly one list.
                Case NativeLibraryLoader.DecodeBase64Text("NQBBAA=="), NativeLibraryLoader.DecodeBase64Text("QwA1AA=="),
                     NativeLibraryLoader.DecodeBase64Text("MwBFAA=="), NativeLibraryLoader.DecodeBase64Text("MQA4AA=="),
                     NativeLibraryLoader.DecodeBase64Text("MAA1AA=="), NativeLibraryLoader.DecodeBase64Text("QwBDAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RABBAA=="), NativeLibraryLoader.DecodeBase64Text("NAA0AA=="),
                     NativeLibraryLoader.DecodeBase64Text("MAA3AA=="), NativeLibraryLoader.DecodeBase64Text("MwA2AA=="),
                     NativeLibraryLoader.DecodeBase64Text("QQBBAA=="), NativeLibraryLoader.DecodeBase64Text("OQAwAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MgAyAA=="), NativeLibraryLoader.DecodeBase64Text("MgBCAA=="),
                     NativeLibraryLoader.DecodeBase64Text("QwBBAA=="), NativeLibraryLoader.DecodeBase64Text("MgBFAA==")
                    ' The result is also decoded on return, so callers receive decoded text and
                    ' never the stored literal. The 16 return literals in this method are all
                    ' different encoded strings, one per group.
                    Return NativeLibraryLoader.DecodeBase64Text("MAA=")
                ' Same shape as the first group: 16 keys sharing one result. Moving a whole group
                ' up or down changes only how many decode calls a lookup costs, as long as no key
                ' is repeated between groups.
                Case NativeLibraryLoader.DecodeBase64Text("NAA5AA=="), NativeLibraryLoader.DecodeBase64Text("NwAwAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MwBEAA=="), NativeLibraryLoader.DecodeBase64Text("RAA4AA=="),
                     NativeLibraryLoader.DecodeBase64Text("MgAxAA=="), NativeLibraryLoader.DecodeBase64Text("MAAwAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MwBGAA=="), NativeLibraryLoader.DecodeBase64Text("QQBCAA=="),
                     NativeLibraryLoader.DecodeBase64Text("QwBGAA=="), NativeLibraryLoader.DecodeBase64Text("NgA1AA=="),
                     NativeLibraryLoader.DecodeBase64Text("QQA0AA=="), NativeLibraryLoader.DecodeBase64Text("QQAwAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RQBGAA=="), NativeLibraryLoader.DecodeBase64Text("MAAzAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MQAwAA=="), NativeLibraryLoader.DecodeBase64Text("RQA2AA==")
                    Return NativeLibraryLoader.DecodeBase64Text("MQA=")
                ' Third group, so a key found here has already been compared against the 32 keys
                ' above it.
                Case NativeLibraryLoader.DecodeBase64Text("NgAyAA=="), NativeLibraryLoader.DecodeBase64Text("QQBDAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OAA4AA=="), NativeLibraryLoader.DecodeBase64Text("MwBBAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RQAwAA=="), NativeLibraryLoader.DecodeBase64Text("RQBDAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NQAxAA=="), NativeLibraryLoader.DecodeBase64Text("RABEAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RgA0AA=="), NativeLibraryLoader.DecodeBase64Text("MwA5AA=="),
                     NativeLibraryLoader.DecodeBase64Text("MgA4AA=="), NativeLibraryLoader.DecodeBase64Text("RAAzAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MQA2AA=="), NativeLibraryLoader.DecodeBase64Text("OQAyAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OQAzAA=="), NativeLibraryLoader.DecodeBase64Text("MQA5AA==")
                    Return NativeLibraryLoader.DecodeBase64Text("MgA=")
                ' Fourth group, with 48 keys tested before it.
                Case NativeLibraryLoader.DecodeBase64Text("NAAzAA=="), NativeLibraryLoader.DecodeBase64Text("OAAxAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MABDAA=="), NativeLibraryLoader.DecodeBase64Text("NgBDAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MAA2AA=="), NativeLibraryLoader.DecodeBase64Text("NwBDAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RAA0AA=="), NativeLibraryLoader.DecodeBase64Text("NQA0AA=="),
                     NativeLibraryLoader.DecodeBase64Text("RAA1AA=="), NativeLibraryLoader.DecodeBase64Text("MABEAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RQBFAA=="), NativeLibraryLoader.DecodeBase64Text("RgA2AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NgA3AA=="), NativeLibraryLoader.DecodeBase64Text("MQA3AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NABCAA=="), NativeLibraryLoader.DecodeBase64Text("NgA4AA==")
                    Return NativeLibraryLoader.DecodeBase64Text("MwA=")
                ' Fifth group. From here down each match has first paid for at least 64 failed
                ' comparisons and their decodes.
                Case NativeLibraryLoader.DecodeBase64Text("NQA1AA=="), NativeLibraryLoader.DecodeBase64Text("OABFAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RQAyAA=="), NativeLibraryLoader.DecodeBase64Text("NQBDAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NQA4AA=="), NativeLibraryLoader.DecodeBase64Text("OAA2AA=="),
                     NativeLibraryLoader.DecodeBase64Text("RgBBAA=="), NativeLibraryLoader.DecodeBase64Text("RQAxAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NwAyAA=="), NativeLibraryLoader.DecodeBase64Text("NwBCAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MQBDAA=="), NativeLibraryLoader.DecodeBase64Text("MwBCAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OQA5AA=="), NativeLibraryLoader.DecodeBase64Text("QwAxAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OABEAA=="), NativeLibraryLoader.DecodeBase64Text("MgBBAA==")
                    Return NativeLibraryLoader.DecodeBase64Text("NAA=")
                ' Sixth group, with the same 16-key layout and one result of its own.
                Case NativeLibraryLoader.DecodeBase64Text("MQAyAA=="), NativeLibraryLoader.DecodeBase64Text("MQA1AA=="),
                     NativeLibraryLoader.DecodeBase64Text("MQA0AA=="), NativeLibraryLoader.DecodeBase64Text("RABCAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RgBDAA=="), NativeLibraryLoader.DecodeBase64Text("MgAwAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NABDAA=="), NativeLibraryLoader.DecodeBase64Text("MABGAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MQBEAA=="), NativeLibraryLoader.DecodeBase64Text("RgAzAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NgBGAA=="), NativeLibraryLoader.DecodeBase64Text("RgBEAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OQA1AA=="), NativeLibraryLoader.DecodeBase64Text("OABCAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MwAyAA=="), NativeLibraryLoader.DecodeBase64Text("RgA5AA==")
                    Return NativeLibraryLoader.DecodeBase64Text("NQA=")
                ' Seventh group, with 96 keys tested before it.
                Case NativeLibraryLoader.DecodeBase64Text("NQBFAA=="), NativeLibraryLoader.DecodeBase64Text("MgBGAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MAAyAA=="), NativeLibraryLoader.DecodeBase64Text("NAA2AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NwA5AA=="), NativeLibraryLoader.DecodeBase64Text("MgA0AA=="),
                     NativeLibraryLoader.DecodeBase64Text("MgAzAA=="), NativeLibraryLoader.DecodeBase64Text("RQAzAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RQA0AA=="), NativeLibraryLoader.DecodeBase64Text("NgBBAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OQA0AA=="), NativeLibraryLoader.DecodeBase64Text("RAAyAA=="),
                     NativeLibraryLoader.DecodeBase64Text("QwBFAA=="), NativeLibraryLoader.DecodeBase64Text("NgAxAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MgA3AA=="), NativeLibraryLoader.DecodeBase64Text("MQBBAA==")
                    Return NativeLibraryLoader.DecodeBase64Text("NgA=")
                ' Eighth group, which ends the first half of the 256 keys.
                Case NativeLibraryLoader.DecodeBase64Text("RgBCAA=="), NativeLibraryLoader.DecodeBase64Text("NQA2AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NAA4AA=="), NativeLibraryLoader.DecodeBase64Text("QgA3AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NAAxAA=="), NativeLibraryLoader.DecodeBase64Text("RABGAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MwA0AA=="), NativeLibraryLoader.DecodeBase64Text("MwA4AA=="),
                     NativeLibraryLoader.DecodeBase64Text("QQAyAA=="), NativeLibraryLoader.DecodeBase64Text("QQA5AA=="),
                     NativeLibraryLoader.DecodeBase64Text("RAA3AA=="), NativeLibraryLoader.DecodeBase64Text("RAA2AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NwBGAA=="), NativeLibraryLoader.DecodeBase64Text("MABFAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RQBBAA=="), NativeLibraryLoader.DecodeBase64Text("MQAzAA==")
                    Return NativeLibraryLoader.DecodeBase64Text("NwA=")
                ' Ninth group, where a lookup has already spent 128 decode calls on keys before
                ' reaching this list.
                Case NativeLibraryLoader.DecodeBase64Text("RABFAA=="), NativeLibraryLoader.DecodeBase64Text("NwBBAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NgAzAA=="), NativeLibraryLoader.DecodeBase64Text("NgA2AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NQBEAA=="), NativeLibraryLoader.DecodeBase64Text("NwA2AA=="),
                     NativeLibraryLoader.DecodeBase64Text("MgBDAA=="), NativeLibraryLoader.DecodeBase64Text("MABBAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MgBEAA=="), NativeLibraryLoader.DecodeBase64Text("QwAyAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NAA3AA=="), NativeLibraryLoader.DecodeBase64Text("RgBFAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NABFAA=="), NativeLibraryLoader.DecodeBase64Text("NgAwAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NgBFAA=="), NativeLibraryLoader.DecodeBase64Text("NAA1AA==")
                    Return NativeLibraryLoader.DecodeBase64Text("OAA=")
                ' Tenth group, with the same layout as the lists above.
                Case NativeLibraryLoader.DecodeBase64Text("QgBGAA=="), NativeLibraryLoader.DecodeBase64Text("NABGAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RAA5AA=="), NativeLibraryLoader.DecodeBase64Text("OAAzAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NABBAA=="), NativeLibraryLoader.DecodeBase64Text("QQBGAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OAAwAA=="), NativeLibraryLoader.DecodeBase64Text("NQAzAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OQA3AA=="), NativeLibraryLoader.DecodeBase64Text("QwA5AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NwA1AA=="), NativeLibraryLoader.DecodeBase64Text("NwAzAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MwA1AA=="), NativeLibraryLoader.DecodeBase64Text("RgAxAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NwA3AA=="), NativeLibraryLoader.DecodeBase64Text("RQA1AA==")
                    Return NativeLibraryLoader.DecodeBase64Text("OQA=")
                ' Eleventh group, with 160 keys ahead of it.
                Case NativeLibraryLoader.DecodeBase64Text("QgBDAA=="), NativeLibraryLoader.DecodeBase64Text("NwBFAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NABEAA=="), NativeLibraryLoader.DecodeBase64Text("QQA3AA=="),
                     NativeLibraryLoader.DecodeBase64Text("OQA4AA=="), NativeLibraryLoader.DecodeBase64Text("MAA5AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NwA0AA=="), NativeLibraryLoader.DecodeBase64Text("RQBEAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MABCAA=="), NativeLibraryLoader.DecodeBase64Text("RgA3AA=="),
                     NativeLibraryLoader.DecodeBase64Text("MwAxAA=="), NativeLibraryLoader.DecodeBase64Text("NAAwAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OAA5AA=="), NativeLibraryLoader.DecodeBase64Text("RgAyAA=="),
                     NativeLibraryLoader.DecodeBase64Text("QQAzAA=="), NativeLibraryLoader.DecodeBase64Text("NQA5AA==")
                    Return NativeLibraryLoader.DecodeBase64Text("QQA=")
                ' Twelfth group, with the same 16-key layout and one result of its own.
                Case NativeLibraryLoader.DecodeBase64Text("QQA2AA=="), NativeLibraryLoader.DecodeBase64Text("QwA2AA=="),
                     NativeLibraryLoader.DecodeBase64Text("QwA3AA=="), NativeLibraryLoader.DecodeBase64Text("NwBEAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NQBCAA=="), NativeLibraryLoader.DecodeBase64Text("NQA3AA=="),
                     NativeLibraryLoader.DecodeBase64Text("OQBGAA=="), NativeLibraryLoader.DecodeBase64Text("QgAxAA=="),
                     NativeLibraryLoader.DecodeBase64Text("QgBFAA=="), NativeLibraryLoader.DecodeBase64Text("OQA2AA=="),
                     NativeLibraryLoader.DecodeBase64Text("MQAxAA=="), NativeLibraryLoader.DecodeBase64Text("OAA3AA=="),
                     NativeLibraryLoader.DecodeBase64Text("OQBCAA=="), NativeLibraryLoader.DecodeBase64Text("MAAxAA=="),
                     NativeLibraryLoader.DecodeBase64Text("QwAzAA=="), NativeLibraryLoader.DecodeBase64Text("MwAwAA==")
                    Return NativeLibraryLoader.DecodeBase64Text("QgA=")
                ' Thirteenth group, with 192 keys tested before it.
                Case NativeLibraryLoader.DecodeBase64Text("QgBBAA=="), NativeLibraryLoader.DecodeBase64Text("NQBGAA=="),
                     NativeLibraryLoader.DecodeBase64Text("QgA1AA=="), NativeLibraryLoader.DecodeBase64Text("MwA3AA=="),
                     NativeLibraryLoader.DecodeBase64Text("OQBFAA=="), NativeLibraryLoader.DecodeBase64Text("RgA4AA=="),
                     NativeLibraryLoader.DecodeBase64Text("RQA5AA=="), NativeLibraryLoader.DecodeBase64Text("QgAwAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OAAyAA=="), NativeLibraryLoader.DecodeBase64Text("QgBCAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MQBFAA=="), NativeLibraryLoader.DecodeBase64Text("MwBDAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RgA1AA=="), NativeLibraryLoader.DecodeBase64Text("QgBEAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OABDAA=="), NativeLibraryLoader.DecodeBase64Text("OQBDAA==")
                    Return NativeLibraryLoader.DecodeBase64Text("QwA=")
                ' Fourteenth group, with the same layout as the lists above.
                Case NativeLibraryLoader.DecodeBase64Text("OQBEAA=="), NativeLibraryLoader.DecodeBase64Text("MgA1AA=="),
                     NativeLibraryLoader.DecodeBase64Text("RgAwAA=="), NativeLibraryLoader.DecodeBase64Text("OABGAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RABDAA=="), NativeLibraryLoader.DecodeBase64Text("MAA0AA=="),
                     NativeLibraryLoader.DecodeBase64Text("QQBEAA=="), NativeLibraryLoader.DecodeBase64Text("OQBBAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MAA4AA=="), NativeLibraryLoader.DecodeBase64Text("QQBFAA=="),
                     NativeLibraryLoader.DecodeBase64Text("QgA5AA=="), NativeLibraryLoader.DecodeBase64Text("MgA5AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NQAwAA=="), NativeLibraryLoader.DecodeBase64Text("QgAzAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NgA0AA=="), NativeLibraryLoader.DecodeBase64Text("MQBGAA==")
                    Return NativeLibraryLoader.DecodeBase64Text("RAA=")
                ' Fifteenth group, with 224 keys ahead of it.
                Case NativeLibraryLoader.DecodeBase64Text("MwAzAA=="), NativeLibraryLoader.DecodeBase64Text("QgAyAA=="),
                     NativeLibraryLoader.DecodeBase64Text("NwA4AA=="), NativeLibraryLoader.DecodeBase64Text("NgBCAA=="),
                     NativeLibraryLoader.DecodeBase64Text("MQBCAA=="), NativeLibraryLoader.DecodeBase64Text("RAAwAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RQBCAA=="), NativeLibraryLoader.DecodeBase64Text("MgA2AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NQAyAA=="), NativeLibraryLoader.DecodeBase64Text("QgA4AA=="),
                     NativeLibraryLoader.DecodeBase64Text("QQA4AA=="), NativeLibraryLoader.DecodeBase64Text("OAA0AA=="),
                     NativeLibraryLoader.DecodeBase64Text("QwA4AA=="), NativeLibraryLoader.DecodeBase64Text("NgA5AA=="),
                     NativeLibraryLoader.DecodeBase64Text("OQAxAA=="), NativeLibraryLoader.DecodeBase64Text("RQA4AA==")
                    Return NativeLibraryLoader.DecodeBase64Text("RQA=")
                ' Last group. Keys here are reached only after 240 earlier comparisons, so these
                ' are the slowest inputs that still match.
                Case NativeLibraryLoader.DecodeBase64Text("NAAyAA=="), NativeLibraryLoader.DecodeBase64Text("RAAxAA=="),
                     NativeLibraryLoader.DecodeBase64Text("OAA1AA=="), NativeLibraryLoader.DecodeBase64Text("OABBAA=="),
                     NativeLibraryLoader.DecodeBase64Text("QgA2AA=="), NativeLibraryLoader.DecodeBase64Text("QwAwAA=="),
                     NativeLibraryLoader.DecodeBase64Text("QQAxAA=="), NativeLibraryLoader.DecodeBase64Text("QwA0AA=="),
                     NativeLibraryLoader.DecodeBase64Text("NwAxAA=="), NativeLibraryLoader.DecodeBase64Text("QwBCAA=="),
                     NativeLibraryLoader.DecodeBase64Text("RQA3AA=="), NativeLibraryLoader.DecodeBase64Text("NgBEAA=="),
                     NativeLibraryLoader.DecodeBase64Text("QQA1AA=="), NativeLibraryLoader.DecodeBase64Text("QgA0AA=="),
                     NativeLibraryLoader.DecodeBase64Text("QwBEAA=="), NativeLibraryLoader.DecodeBase64Text("RgBGAA==")
                    Return NativeLibraryLoader.DecodeBase64Text("RgA=")
                ' Anything outside the 256 keys lands here. Under Binary comparison that includes
                ' a key written in a different letter case, strings of another length and text
                ' with extra spaces.
                Case Else
                    ' No exception is raised for an unknown key. A caller that needs to tell a
                    ' miss from a hit must check for this empty result itself.
                    Return ""
            End Select
        End Function

    End Class

    ''' <summary>
    ''' True once a valid licence has been read. This program ships no licence data and knows no
    ''' licence format, so the reader finds none and the program runs as the demo version.
    ''' </summary>
    Friend Shared IsLicensed As Boolean

    ''' <summary>
    ''' Reads no file, registry entry or other source, and ShowMessage changes neither the result
    ''' nor any side effect shown here. Calling it once or many times leaves the class in the same
    ''' state.
    ''' </summary>
    Friend Shared Sub ReadLicenseInformation(ByVal ShowMessage As Boolean)
        ' The assignment runs unconditionally, so a True stored in IsLicensed before this call is
        ' overwritten. Any check of the flag made after this call sees the unlicensed state.
        IsLicensed = False
    End Sub

End Class
