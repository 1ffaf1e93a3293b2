Imports System.Runtime.CompilerServices

Partial Friend NotInheritable Class License

    Partial Private Class Decoder

        ''' <summary>
        ''' Looks up one code from the key and returns the single value assigned to that code's
        ''' group. Any code that belongs to no group returns "", so callers must treat "" as a
        ''' failed check and not as a usable result. NoInlining stops the JIT from merging this
        ''' method into its callers. It therefore always runs as a separate call and shows under its
        ''' own name in stack traces.
        ''' </summary>
        <MethodImpl(MethodImplOptions.NoInlining)>
        Private Shared Function DecodeHex108(ByVal ThisKey As String) As String
            ' m is the only variable the method uses, and it is local. The method is Shared and
            ' reads or writes no fields, so this method keeps no state between calls and one call
            ' cannot change the result of another.
            Dim m As String

            ' Assigning the parameter to m does not copy the characters. .NET strings are
            ' immutable, so m and ThisKey refer to the same text, and nothing here can change the
            ' caller's key. The Select Case expression is read once. Each Case value is then
            ' compared against that single value.
            m = ThisKey
            ' None of the Case values are constants, so VB tests them in order, top to bottom,
            ' each time the method runs. Each test decodes its string with DecodeBase64Text before
            ' comparing. A code near the end therefore costs up to 256 decodes per call, and a
            ' code in no group always costs all 256. The comparison follows the project's Option
            ' Compare setting. Under the default, Binary, the match is case-sensitive and a
            ' differently cased code falls through to "".
            Select Case m
                ' There are sixteen groups of sixteen codes each. Only the first matching Case
                ' runs. If a code were listed in two groups, it would always return the earlier
                ' group's value, and the later entry would never be reached. Give each new code
                ' exactly one group, and check the other groups for it first.
                Case Strings2.DecodeBase64Text("MAA3AA=="),
                     Strings2.DecodeBase64Text("RgAzAA=="),
                     Strings2.DecodeBase64Text("MgBEAA=="),
                     Strings2.DecodeBase64Text("MwBEAA=="),
                     Strings2.DecodeBase64Text("OAA2AA=="),
                     Strings2.DecodeBase64Text("RQBGAA=="),
                     Strings2.DecodeBase64Text("RgA2AA=="),
                     Strings2.DecodeBase64Text("MgA1AA=="),
                     Strings2.DecodeBase64Text("NQA2AA=="),
                     Strings2.DecodeBase64Text("MwBDAA=="),
                     Strings2.DecodeBase64Text("QwBDAA=="),
                     Strings2.DecodeBase64Text("MQBBAA=="),
                     Strings2.DecodeBase64Text("NwA2AA=="),
                     Strings2.DecodeBase64Text("RAA5AA=="),
                     Strings2.DecodeBase64Text("MwA4AA=="),
                     Strings2.DecodeBase64Text("MQBDAA==")
                    ' Every code in the group above returns this same value. The value is decoded
                    ' again on every call and is not cached between calls.
                    Return Strings2.DecodeBase64Text("MAA=")
                ' Second group. It is reached only after all sixteen codes of the first group
                ' fail. A code in its first slot matches on the 17th decode of the call, and the
                ' return value needs one more, for 18 decode calls in all.
                Case Strings2.DecodeBase64Text("RQA4AA=="),
                     Strings2.DecodeBase64Text("OAA0AA=="),
                     Strings2.DecodeBase64Text("QgAwAA=="),
                     Strings2.DecodeBase64Text("QgAzAA=="),
                     Strings2.DecodeBase64Text("QQBCAA=="),
                     Strings2.DecodeBase64Text("QwAzAA=="),
                     Strings2.DecodeBase64Text("NwBBAA=="),
                     Strings2.DecodeBase64Text("NQA3AA=="),
                     Strings2.DecodeBase64Text("NwBCAA=="),
                     Strings2.DecodeBase64Text("MQAwAA=="),
                     Strings2.DecodeBase64Text("NQAwAA=="),
                     Strings2.DecodeBase64Text("NABDAA=="),
                     Strings2.DecodeBase64Text("OQBCAA=="),
                     Strings2.DecodeBase64Text("QQBEAA=="),
                     Strings2.DecodeBase64Text("QgBCAA=="),
                     Strings2.DecodeBase64Text("OQAyAA==")
                    ' Group order matters only when a code appears in more than one group. Moving
                    ' a whole group up or down changes speed, not results, as long as each code
                    ' stays unique.
                    Return Strings2.DecodeBase64Text("MQA=")
                ' Third group. Its first test is decode number 33. Worked example: a code in the
                ' fifth slot here needs 32 + 5 = 37 decodes to match, plus one for the returned
                ' value.
                Case Strings2.DecodeBase64Text("MABFAA=="),
                     Strings2.DecodeBase64Text("NQA4AA=="),
                     Strings2.DecodeBase64Text("MwA0AA=="),
                     Strings2.DecodeBase64Text("RQA1AA=="),
                     Strings2.DecodeBase64Text("OABDAA=="),
                     Strings2.DecodeBase64Text("OQA4AA=="),
                     Strings2.DecodeBase64Text("RgBDAA=="),
                     Strings2.DecodeBase64Text("OAA5AA=="),
                     Strings2.DecodeBase64Text("QQAwAA=="),
                     Strings2.DecodeBase64Text("RQA0AA=="),
                     Strings2.DecodeBase64Text("MQA4AA=="),
                     Strings2.DecodeBase64Text("NwBFAA=="),
                     Strings2.DecodeBase64Text("QwAwAA=="),
                     Strings2.DecodeBase64Text("OAAyAA=="),
                     Strings2.DecodeBase64Text("MwBGAA=="),
                     Strings2.DecodeBase64Text("QwA0AA==")
                    ' Codes and results both pass through DecodeBase64Text. A change in how that
                    ' method decodes therefore changes both which codes this lookup accepts and
                    ' what it returns. Each group has its own return literal, and no two groups
                    ' use the same literal.
                    Return Strings2.DecodeBase64Text("MgA=")
                ' Fourth group. Its first test is decode number 49, which is three full groups of
                ' sixteen plus one.
                Case Strings2.DecodeBase64Text("MwAzAA=="),
                     Strings2.DecodeBase64Text("OAA1AA=="),
                     Strings2.DecodeBase64Text("NQBDAA=="),
                     Strings2.DecodeBase64Text("QgAxAA=="),
                     Strings2.DecodeBase64Text("NgBDAA=="),
                     Strings2.DecodeBase64Text("OAAwAA=="),
                     Strings2.DecodeBase64Text("MAAwAA=="),
                     Strings2.DecodeBase64Text("OAAxAA=="),
                     Strings2.DecodeBase64Text("QgA4AA=="),
                     Strings2.DecodeBase64Text("OQBBAA=="),
                     Strings2.DecodeBase64Text("RgA0AA=="),
                     Strings2.DecodeBase64Text("RQA2AA=="),
                     Strings2.DecodeBase64Text("NABCAA=="),
                     Strings2.DecodeBase64Text("MwBCAA=="),
                     Strings2.DecodeBase64Text("MQA0AA=="),
                     Strings2.DecodeBase64Text("MAAxAA==")
                    ' Return leaves the function at once. Once a code matches, no later Case value
                    ' is decoded or compared, and the final Return "" is not reached.
                    Return Strings2.DecodeBase64Text("MwA=")
                ' Fifth group, first test at decode 65. A new code must be written in the same
                ' encoded form as its neighbours. Every Case value is passed through
                ' DecodeBase64Text before the comparison. A code typed here in plain form would be
                ' decoded first and compared in its decoded form, not as typed.
                Case Strings2.DecodeBase64Text("MwBBAA=="),
                     Strings2.DecodeBase64Text("OABFAA=="),
                     Strings2.DecodeBase64Text("RAA2AA=="),
                     Strings2.DecodeBase64Text("NAAwAA=="),
                     Strings2.DecodeBase64Text("MAA0AA=="),
                     Strings2.DecodeBase64Text("MwAyAA=="),
                     Strings2.DecodeBase64Text("QQA2AA=="),
                     Strings2.DecodeBase64Text("OABEAA=="),
                     Strings2.DecodeBase64Text("MQBFAA=="),
                     Strings2.DecodeBase64Text("MgA3AA=="),
                     Strings2.DecodeBase64Text("QwA3AA=="),
                     Strings2.DecodeBase64Text("MgBCAA=="),
                     Strings2.DecodeBase64Text("NAA1AA=="),
                     Strings2.DecodeBase64Text("NgBEAA=="),
                     Strings2.DecodeBase64Text("MwA5AA=="),
                     Strings2.DecodeBase64Text("RAA1AA==")
                    ' Sixteen codes share this one value, so the lookup is many-to-one. From the
                    ' returned value alone, a caller cannot tell which code in the group was
                    ' given.
                    Return Strings2.DecodeBase64Text("NAA=")
                ' Sixth group, first test at decode 81. A code in its last slot is test 96.
                Case Strings2.DecodeBase64Text("MAAyAA=="),
                     Strings2.DecodeBase64Text("MAA1AA=="),
                     Strings2.DecodeBase64Text("RgBCAA=="),
                     Strings2.DecodeBase64Text("MQA1AA=="),
                     Strings2.DecodeBase64Text("OAA3AA=="),
                     Strings2.DecodeBase64Text("QQA4AA=="),
                     Strings2.DecodeBase64Text("QwBCAA=="),
                     Strings2.DecodeBase64Text("NgAxAA=="),
                     Strings2.DecodeBase64Text("QQAxAA=="),
                     Strings2.DecodeBase64Text("OQBEAA=="),
                     Strings2.DecodeBase64Text("RQBDAA=="),
                     Strings2.DecodeBase64Text("RgBFAA=="),
                     Strings2.DecodeBase64Text("MABEAA=="),
                     Strings2.DecodeBase64Text("RQAzAA=="),
                     Strings2.DecodeBase64Text("NQBFAA=="),
                     Strings2.DecodeBase64Text("QQA5AA==")
                    ' Callers get only the group's value and not the code's position within the
                    ' group. Reordering codes inside one group changes only how many decodes a
                    ' match takes.
                    Return Strings2.DecodeBase64Text("NQA=")
                ' Seventh group, first test at decode 97.
                Case Strings2.DecodeBase64Text("MgA0AA=="),
                     Strings2.DecodeBase64Text("RABEAA=="),
                     Strings2.DecodeBase64Text("NQBCAA=="),
                     Strings2.DecodeBase64Text("RABBAA=="),
                     Strings2.DecodeBase64Text("RgAwAA=="),
                     Strings2.DecodeBase64Text("MwA2AA=="),
                     Strings2.DecodeBase64Text("QgA2AA=="),
                     Strings2.DecodeBase64Text("OABGAA=="),
                     Strings2.DecodeBase64Text("QQAyAA=="),
                     Strings2.DecodeBase64Text("NgBCAA=="),
                     Strings2.DecodeBase64Text("NwA5AA=="),
                     Strings2.DecodeBase64Text("RAAxAA=="),
                     Strings2.DecodeBase64Text("NQAxAA=="),
                     Strings2.DecodeBase64Text("RAAyAA=="),
                     Strings2.DecodeBase64Text("MABBAA=="),
                     Strings2.DecodeBase64Text("RQBCAA==")
                    ' There is no Try block in this method. If DecodeBase64Text throws while
                    ' decoding any Case value, the exception leaves the method. That ends the
                    ' whole lookup, so later groups are never tested and the final Return "" is
                    ' never reached.
                    Return Strings2.DecodeBase64Text("NgA=")
                ' Eighth group, covering tests 113 to 128. By its last entry, half of all 256
                ' comparisons have been made.
                Case Strings2.DecodeBase64Text("NAA2AA=="),
                     Strings2.DecodeBase64Text("MgBFAA=="),
                     Strings2.DecodeBase64Text("MQAzAA=="),
                     Strings2.DecodeBase64Text("NAA4AA=="),
                     Strings2.DecodeBase64Text("NgA1AA=="),
                     Strings2.DecodeBase64Text("NQAyAA=="),
                     Strings2.DecodeBase64Text("OABCAA=="),
                     Strings2.DecodeBase64Text("RABFAA=="),
                     Strings2.DecodeBase64Text("MgA4AA=="),
                     Strings2.DecodeBase64Text("NABEAA=="),
                     Strings2.DecodeBase64Text("NQA1AA=="),
                     Strings2.DecodeBase64Text("OAAzAA=="),
                     Strings2.DecodeBase64Text("RgA3AA=="),
                     Strings2.DecodeBase64Text("RABDAA=="),
                     Strings2.DecodeBase64Text("NwA4AA=="),
                     Strings2.DecodeBase64Text("MQA5AA==")
                    ' A code matched here has cost at most 128 decodes for the comparisons, plus
                    ' one for this return value.
                    Return Strings2.DecodeBase64Text("NwA=")
                ' Ninth group, first test at decode 129. This is the first group in the second
                ' half of the table.
                Case Strings2.DecodeBase64Text("NwBGAA=="),
                     Strings2.DecodeBase64Text("MgA2AA=="),
                     Strings2.DecodeBase64Text("MABGAA=="),
                     Strings2.DecodeBase64Text("MQAyAA=="),
                     Strings2.DecodeBase64Text("MAA5AA=="),
                     Strings2.DecodeBase64Text("MgAyAA=="),
                     Strings2.DecodeBase64Text("RAA3AA=="),
                     Strings2.DecodeBase64Text("RgA5AA=="),
                     Strings2.DecodeBase64Text("MQBEAA=="),
                     Strings2.DecodeBase64Text("NgBFAA=="),
                     Strings2.DecodeBase64Text("RgAyAA=="),
                     Strings2.DecodeBase64Text("RQBFAA=="),
                     Strings2.DecodeBase64Text("MwBFAA=="),
                     Strings2.DecodeBase64Text("MABDAA=="),
                     Strings2.DecodeBase64Text("NgA4AA=="),
                     Strings2.DecodeBase64Text("NwA0AA==")
                    ' A result of "" from this method means no group matched, so the key itself
                    ' cannot be the reason. That only holds if DecodeBase64Text never yields ""
                    ' for one of these return literals.
                    Return Strings2.DecodeBase64Text("OAA=")
                ' Tenth group, first test at decode 145.
                Case Strings2.DecodeBase64Text("MgAzAA=="),
                     Strings2.DecodeBase64Text("MgBDAA=="),
                     Strings2.DecodeBase64Text("RgBEAA=="),
                     Strings2.DecodeBase64Text("NAAzAA=="),
                     Strings2.DecodeBase64Text("NwA1AA=="),
                     Strings2.DecodeBase64Text("MgAxAA=="),
                     Strings2.DecodeBase64Text("MQBGAA=="),
                     Strings2.DecodeBase64Text("RABGAA=="),
                     Strings2.DecodeBase64Text("RQAwAA=="),
                     Strings2.DecodeBase64Text("NgA3AA=="),
                     Strings2.DecodeBase64Text("OQAwAA=="),
                     Strings2.DecodeBase64Text("QwBFAA=="),
                     Strings2.DecodeBase64Text("NQA5AA=="),
                     Strings2.DecodeBase64Text("QgA5AA=="),
                     Strings2.DecodeBase64Text("NQA0AA=="),
                     Strings2.DecodeBase64Text("QwBBAA==")
                    ' Results from groups this far down cost about as much as a miss. A code in
                    ' this group's last slot is test 160.
                    Return Strings2.DecodeBase64Text("OQA=")
                ' Eleventh group, first test at decode 161.
                Case Strings2.DecodeBase64Text("QgAyAA=="),
                     Strings2.DecodeBase64Text("RQAxAA=="),
                     Strings2.DecodeBase64Text("NAA0AA=="),
                     Strings2.DecodeBase64Text("QgA0AA=="),
                     Strings2.DecodeBase64Text("NgA0AA=="),
                     Strings2.DecodeBase64Text("OQA5AA=="),
                     Strings2.DecodeBase64Text("QQA0AA=="),
                     Strings2.DecodeBase64Text("RAA0AA=="),
                     Strings2.DecodeBase64Text("NAA5AA=="),
                     Strings2.DecodeBase64Text("RQBBAA=="),
                     Strings2.DecodeBase64Text("NwBDAA=="),
                     Strings2.DecodeBase64Text("QwA5AA=="),
                     Strings2.DecodeBase64Text("NgA5AA=="),
                     Strings2.DecodeBase64Text("OAA4AA=="),
                     Strings2.DecodeBase64Text("RQA3AA=="),
                     Strings2.DecodeBase64Text("OQA1AA==")
                    ' Which value comes back depends only on which group's list holds the key. The
                    ' order of the groups plays no part in that, as long as each code is listed
                    ' once.
                    Return Strings2.DecodeBase64Text("QQA=")
                ' Twelfth group, first test at decode 177.
                Case Strings2.DecodeBase64Text("NwA3AA=="),
                     Strings2.DecodeBase64Text("NQBGAA=="),
                     Strings2.DecodeBase64Text("NgAyAA=="),
                     Strings2.DecodeBase64Text("NQBBAA=="),
                     Strings2.DecodeBase64Text("NwAzAA=="),
                     Strings2.DecodeBase64Text("MgA5AA=="),
                     Strings2.DecodeBase64Text("MAAzAA=="),
                     Strings2.DecodeBase64Text("MgAwAA=="),
                     Strings2.DecodeBase64Text("NAAxAA=="),
                     Strings2.DecodeBase64Text("QgBDAA=="),
                     Strings2.DecodeBase64Text("QQAzAA=="),
                     Strings2.DecodeBase64Text("NAA3AA=="),
                     Strings2.DecodeBase64Text("QQBDAA=="),
                     Strings2.DecodeBase64Text("RAAzAA=="),
                     Strings2.DecodeBase64Text("QwA2AA=="),
                     Strings2.DecodeBase64Text("NwAxAA==")
                    ' A code in the final slot of this group matches on test 192. That is three
                    ' quarters of the way through the table.
                    Return Strings2.DecodeBase64Text("QgA=")
                ' Thirteenth group, first test at decode 193.
                Case Strings2.DecodeBase64Text("NwAwAA=="),
                     Strings2.DecodeBase64Text("MwAxAA=="),
                     Strings2.DecodeBase64Text("RQBEAA=="),
                     Strings2.DecodeBase64Text("RAA4AA=="),
                     Strings2.DecodeBase64Text("QQBFAA=="),
                     Strings2.DecodeBase64Text("QgA1AA=="),
                     Strings2.DecodeBase64Text("QgA3AA=="),
                     Strings2.DecodeBase64Text("NQBEAA=="),
                     Strings2.DecodeBase64Text("RgA4AA=="),
                     Strings2.DecodeBase64Text("QwAxAA=="),
                     Strings2.DecodeBase64Text("QQBGAA=="),
                     Strings2.DecodeBase64Text("MQA3AA=="),
                     Strings2.DecodeBase64Text("QwBGAA=="),
                     Strings2.DecodeBase64Text("OQBDAA=="),
                     Strings2.DecodeBase64Text("OQAxAA=="),
                     Strings2.DecodeBase64Text("NABBAA==")
                    ' Removing a group would send all sixteen of its codes to the final Return "".
                    ' Callers would then treat those codes as failed checks.
                    Return Strings2.DecodeBase64Text("QwA=")
                ' Fourteenth group, first test at decode 209.
                Case Strings2.DecodeBase64Text("MAA4AA=="),
                     Strings2.DecodeBase64Text("NwAyAA=="),
                     Strings2.DecodeBase64Text("NgA2AA=="),
                     Strings2.DecodeBase64Text("QwBEAA=="),
                     Strings2.DecodeBase64Text("MwA3AA=="),
                     Strings2.DecodeBase64Text("RgBBAA=="),
                     Strings2.DecodeBase64Text("RAAwAA=="),
                     Strings2.DecodeBase64Text("QQA1AA=="),
                     Strings2.DecodeBase64Text("QgBBAA=="),
                     Strings2.DecodeBase64Text("OABBAA=="),
                     Strings2.DecodeBase64Text("MAA2AA=="),
                     Strings2.DecodeBase64Text("NQAzAA=="),
                     Strings2.DecodeBase64Text("QgBGAA=="),
                     Strings2.DecodeBase64Text("QgBFAA=="),
                     Strings2.DecodeBase64Text("QwA4AA=="),
                     Strings2.DecodeBase64Text("OQBGAA==")
                    ' A code here matches after 209 to 224 comparison decodes, plus one more for
                    ' this value.
                    Return Strings2.DecodeBase64Text("RAA=")
                ' Fifteenth group, first test at decode 225.
                Case Strings2.DecodeBase64Text("NABFAA=="),
                     Strings2.DecodeBase64Text("NgBGAA=="),
                     Strings2.DecodeBase64Text("NAAyAA=="),
                     Strings2.DecodeBase64Text("RQA5AA=="),
                     Strings2.DecodeBase64Text("RgA1AA=="),
                     Strings2.DecodeBase64Text("MQA2AA=="),
                     Strings2.DecodeBase64Text("NwBEAA=="),
                     Strings2.DecodeBase64Text("MQAxAA=="),
                     Strings2.DecodeBase64Text("MgBGAA=="),
                     Strings2.DecodeBase64Text("RQAyAA=="),
                     Strings2.DecodeBase64Text("MABCAA=="),
                     Strings2.DecodeBase64Text("QwA1AA=="),
                     Strings2.DecodeBase64Text("OQA3AA=="),
                     Strings2.DecodeBase64Text("OQBFAA=="),
                     Strings2.DecodeBase64Text("MwAwAA=="),
                     Strings2.DecodeBase64Text("QQBBAA==")
                    ' A match in this group can still cost up to 240 comparison decodes before
                    ' this return is built.
                    Return Strings2.DecodeBase64Text("RQA=")
                ' Sixteenth and last group, tests 241 to 256. A code in its final slot takes 256
                ' comparison decodes plus one for the result, 257 calls in all. A key in no group
                ' stops at 256 calls, since nothing is returned.
                Case Strings2.DecodeBase64Text("NABGAA=="),
                     Strings2.DecodeBase64Text("MQBCAA=="),
                     Strings2.DecodeBase64Text("MwA1AA=="),
                     Strings2.DecodeBase64Text("QgBEAA=="),
                     Strings2.DecodeBase64Text("RgAxAA=="),
                     Strings2.DecodeBase64Text("MgBBAA=="),
                     Strings2.DecodeBase64Text("QQA3AA=="),
                     Strings2.DecodeBase64Text("QwAyAA=="),
                     Strings2.DecodeBase64Text("NgAzAA=="),
                     Strings2.DecodeBase64Text("NgAwAA=="),
                     Strings2.DecodeBase64Text("OQA0AA=="),
                     Strings2.DecodeBase64Text("OQAzAA=="),
                     Strings2.DecodeBase64Text("NgBBAA=="),
                     Strings2.DecodeBase64Text("RABCAA=="),
                     Strings2.DecodeBase64Text("OQA2AA=="),
                     Strings2.DecodeBase64Text("RgBGAA==")
                    ' This is the last value any group can return. Every path below this line ends
                    ' with Return "", so a key that misses here has missed all sixteen groups.
                    Return Strings2.DecodeBase64Text("RgA=")
            End Select
            ' This line is reached when no Case matches, including for input of the wrong length
            ' or with extra whitespace. No trimming or case folding happens first. A Nothing key
            ' is compared as an empty string by VB string comparison, so it does not throw here.
            Return ""
        End Function

    End Class

End Class
