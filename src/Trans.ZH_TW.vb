' Fills this instance with a fixed set of string pairs: each pair is built by decoding two string
' literals with Strings2.DecodeBase64Text and is passed to AddTrans together with Me. LoadZH_TW
' holds the whole flow as a state machine of labels and GoTo jumps, in which one Select Case
' matches an integer state and each step adds pairs and then chooses the next state. The three
' locals are its only state, and nextState and pendingState are staging values that the QueueState
' and SetState labels copy into state before the Select runs again. Which path is taken, and so
' which pairs are added and in what order, depends on what CheckFlowA and CheckFlowB return at the
' branch points. The method returns normally only by reaching the Step33 label.
Partial Public NotInheritable Class Trans

    ''' <summary>
    ''' NoInlining keeps the JIT from merging this method into its callers, so it always runs as its
    ''' own call frame.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Sub LoadZH_TW()
        ' The value 30 is used only when CheckFlowA returns True at the first test: it is copied
        ' into state and dispatches to Step32.
        Dim nextState As Integer = 30
        ' Written just before a jump to QueueState and read only there, where it is copied into
        ' nextState.
        Dim pendingState As Integer
        ' This is the only variable the Select Case matches on; the Dispatch label can be reached
        ' with it set directly, which skips both staging variables.
        Dim state As Integer
        ' When this is False, control falls into Step0 instead. That path goes 41 to Case 41, then
        ' 39, then 3 (State3), then 48, then 92, then 61, which jumps to Step24.
        If CheckFlowA() Then
            GoTo SetState
        End If
Step0:
        ' This is the first pair added on the path where CheckFlowA returned False at entry.
        AddTrans(Me, Strings2.DecodeBase64Text("UABSAE8ARgBJAEwARQAtAE4ARQBXAA=="), Strings2.DecodeBase64Text("+l7LerBlLYqaWyYg"))
        nextState = 41
        GoTo SetState
Step1:
        ' Queuing 94 leads through QueueState and SetState to Case 94, which jumps to Step33 and
        ' ends the method.
        AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUASABFAEwAUABBAEIATwBVAFQA"), Strings2.DecodeBase64Text("3JW8ZSAAJQBQAFIATwBEAFUAQwBUAF8ATgBBAE0ARQAlACAAKAAmAEEAKQA="))
        pendingState = 94
        GoTo QueueState
Step2:
        ' Setting state and jumping to Dispatch has the same effect as going through SetState,
        ' because SetState only copies nextState into state and falls into Dispatch.
        AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFAATwBSAFQA"), Strings2.DecodeBase64Text("73rjUw=="))
        state = 47
        GoTo Dispatch
Step3:
        ' Step3 changes none of the three locals and continues straight at Step17.
        AddTrans(Me, Strings2.DecodeBase64Text("UABPAFAAMwAtAE0ASQBOAFUAVABFAFMA"), Strings2.DecodeBase64Text(""))
        GoTo Step17
' QueueState, SetState and Dispatch are stacked so that each one falls into the next; entering at
' any of them ends at the Select with state set.
QueueState:
        nextState = pendingState
SetState:
        state = nextState
' Each Case either jumps to a label or adds a pair and picks the next state. A value is matched
' only against the Case list, so the numbers have no order of their own; a value with no Case goes
' to Case Else.
Dispatch:
        Select Case state
            Case 11
                GoTo Step0
            Case 62
                GoTo Step1
            Case 19
                GoTo Step2
            Case 93
                GoTo Step3
            Case 69
                ' Leaving the Select here runs the AddTrans call after End Select, which then
                ' resumes at state 35.
                Exit Select
            Case 49
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUwBVAEIASgBFAEMAVAA="), Strings2.DecodeBase64Text(""))
                pendingState = 67
                GoTo QueueState
            Case 51
                GoTo Step12
            Case 64
                GoTo Step13
            Case 58
' State58 is also entered from Case 16 by GoTo, so this pair and the move to 83 serve both cases.
State58:
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAVABFAFgAVAA="), Strings2.DecodeBase64Text("h2UsZ4dllGo="))
                nextState = 83
                GoTo SetState
            Case 34
                AddTrans(Me, Strings2.DecodeBase64Text(""), Strings2.DecodeBase64Text("1lOIbQ=="))
                pendingState = 65
                GoTo QueueState
            Case 28
                AddTrans(Me, Strings2.DecodeBase64Text("RgBJAEwARQBTAC0AQQBOAFkA"), Strings2.DecodeBase64Text("+05VT4dllGo="))
                ' When CheckFlowA returns False, Step16 sends control to 25 (Step29) instead of
                ' 79; state 79 is handled by the shared Case 10, 79.
                If Not CheckFlowA() Then
                    GoTo Step16
                End If
                nextState = 79
                GoTo SetState
            Case 92
                AddTrans(Me, Strings2.DecodeBase64Text("UgBFAE4AQQBNAEUA"), Strings2.DecodeBase64Text("zZGwZX1UDVQ="))
                nextState = 61
                GoTo SetState
            Case 6
                ' The body always runs at least once and repeats while CheckFlowB returns True,
                ' passing the same key and value to AddTrans on each pass; nextState stays 59
                ' throughout.
                Do
                    AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAQQBDAEMATwBVAE4AVAA="), Strings2.DecodeBase64Text(""))
                    nextState = 59
                Loop While CheckFlowB()
                GoTo SetState
            Case 21
                GoTo Step14
            Case 38
                GoTo Step15
            Case 66
                AddTrans(Me, Strings2.DecodeBase64Text("QwBNAEQAQwBPAFAAWQBGAFIATwBNAEwARQBBAFYARQA="), Strings2.DecodeBase64Text("B4n9iCAAKAAmAEMAKQA="))
                state = 31
                GoTo Dispatch
            Case 89
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwARQBYAEkAUwBUAEkATgBHAFAAUgBPAEYASQBMAEUAUwA="), Strings2.DecodeBase64Text("71ModYR2LYqaWw=="))
                pendingState = 11
                GoTo QueueState
            Case 45
                AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFMAQQBWAEUAQQBTAA=="), Strings2.DecodeBase64Text("5lNYW5RqSGgmICAAKAAmAEEAKQA="))
                nextState = 64
                GoTo SetState
            Case 17
                AddTrans(Me, Strings2.DecodeBase64Text("RgBJAEwARQAtAEEATABSAEUAQQBEAFkALQBFAFgASQBTAFQAUwAtAE8AVgBFAFIAVwBSAEkAVABFAA=="), Strings2.DecodeBase64Text("JwAlAEYASQBMAEUATgBBAE0ARQAlACcAIADyXVhbKFcCMFwAbgCBif9m22ODW85VH/8="))
                pendingState = 8
                GoTo QueueState
            Case 73
                AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUARgBJAEwARQBFAFgASQBUAA=="), Strings2.DecodeBase64Text("UH1fZw=="))
                nextState = 23
                GoTo SetState
            Case 88
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUwBNAFQAUABTAEUAUgBWAEUAUgA="), Strings2.DecodeBase64Text("Ok8NZ2hW"))
                nextState = 81
                GoTo SetState
            Case 9
                AddTrans(Me, Strings2.DecodeBase64Text("TABJAEMARQBOAFMARQBEAC0AVABPAA=="), Strings2.DecodeBase64Text("MYrvU0mLBYA="))
                nextState = 44
                GoTo SetState
            Case 16
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABSAE8ARwBSAEUAUwBTAEIAQQBSAC0AUgBFAEMARQBJAFYARQAtAEwARQBBAFYARQA="), Strings2.DecodeBase64Text(""))
                ' nextState is set before the test, but if CheckFlowB returns True the jump to
                ' State58 overwrites it with 83, so 85 is used only when CheckFlowB returns False.
                nextState = 85
                If CheckFlowB() Then
                    GoTo State58
                End If
                GoTo SetState
            Case 14
                AddTrans(Me, Strings2.DecodeBase64Text("TABJAEMARQBOAFMARQAtAEYASQBMAEUALQBDAE8AUgBSAFUAUABUAA=="), Strings2.DecodeBase64Text("GZALUDGK71OHZZRq8l2riDR43lgCMA=="))
                nextState = 7
                GoTo SetState
            Case 78
                AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEwATwBBAEQA"), Strings2.DecodeBase64Text("CY9lUSAAKAAmAEwAKQA="))
                pendingState = 18
                GoTo QueueState
            Case 41
                AddTrans(Me, Strings2.DecodeBase64Text("UABSAE8ARgBJAEwARQAtAEUAWABJAFMAVABTAC0ATwBWAEUAUgBXAFIASQBUAEUA"), Strings2.DecodeBase64Text(""))
                state = 39
                GoTo Dispatch
            Case 43
                AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUARgBJAEwARQA="), Strings2.DecodeBase64Text("h2WUag=="))
                nextState = 15
                GoTo SetState
            Case 8
                AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUARQBEAEkAVAA="), Strings2.DecodeBase64Text("6H0vjyAAKAAmAEUAKQA="))
                pendingState = 53
                GoTo QueueState
            Case 91
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwARQBNAEEASQBMAA=="), Strings2.DecodeBase64Text("+5ZQW/WQ9k4="))
                state = 87
                GoTo Dispatch
            Case 52
                GoTo Step17
            Case 33
                AddTrans(Me, Strings2.DecodeBase64Text("QwBPAE0AUABBAE4AWQA="), Strings2.DecodeBase64Text("bFH4Uw=="))
                nextState = 68
                GoTo SetState
            Case 4
                GoTo Step18
            Case 13
                GoTo Step19
            Case 48
                AddTrans(Me, Strings2.DecodeBase64Text("UwBBAFYARQA="), Strings2.DecodeBase64Text(""))
                nextState = 92
                GoTo SetState
            Case 39
                AddTrans(Me, Strings2.DecodeBase64Text("UABSAE8ARgBJAEwARQAtAFMAVQBSAEUALQBUAE8ALQBEAEUATABFAFQARQA="), Strings2.DecodeBase64Text("YE8vZiZUuniaW4GJIFJklhmQC1AtippbIAAnACUAUABSAE8ARgBJAEwARQBOAEEATQBFACUAJwAf/w=="))
                nextState = 3
                GoTo SetState
            Case 65
                AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUASABFAEwAUAA="), Strings2.DecodeBase64Text("a16pUg=="))
                nextState = 75
                GoTo SetState
            Case 72
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUABPAFIAVAA="), Strings2.DecodeBase64Text("73rjUw=="))
                ' If CheckFlowA returns False, the jump to State3 sets state to 48 directly, and
                ' the 71 staged here is never used.
                nextState = 71
                If Not CheckFlowA() Then
                    GoTo State3
                End If
                GoTo SetState
            Case 29
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFMARQBSAFYARQBSAA=="), Strings2.DecodeBase64Text("Ok8NZ2hW"))
                state = 19
                GoTo Dispatch
            Case 35
                AddTrans(Me, Strings2.DecodeBase64Text("QQBUAFQAQQBDAEgATQBFAE4AVABTAC0ATgBPAFQALQBGAE8AVQBOAEQA"), Strings2.DecodeBase64Text(""))
                state = 4
                GoTo Dispatch
            Case 56
                GoTo Step20
            Case 84
                GoTo Step21
            Case 53
                AddTrans(Me, Strings2.DecodeBase64Text("RgBJAEwARQAtAE4ATwBUAC0ARgBPAFUATgBEAA=="), Strings2.DecodeBase64Text("fmINTjBSIAAlAEYASQBMAEUATgBBAE0ARQAlACAAh2X2TpRqAjA="))
                nextState = 60
                GoTo SetState
            Case 22
                AddTrans(Me, Strings2.DecodeBase64Text("UABPAFAAMwAtAE0ASQBOAFUAVABFAA=="), Strings2.DecodeBase64Text(""))
                nextState = 93
                GoTo SetState
            Case 87
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwARQBNAEEASQBMAEEARABEAFIARQBTAFMA"), Strings2.DecodeBase64Text(""))
                pendingState = 46
                GoTo QueueState
            Case 57
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUwBNAFQAUABVAFMARQBSAE4AQQBNAEUA"), Strings2.DecodeBase64Text("KHU2Yg1UMXo="))
                nextState = 86
                GoTo SetState
            Case 54
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFAAQQBTAFMAVwBPAFIARAA="), Strings2.DecodeBase64Text(""))
                nextState = 6
                GoTo SetState
            Case 7
State7:
                AddTrans(Me, Strings2.DecodeBase64Text("RABFAE0ATwAtAE8AUgBEAEUAUgA="), Strings2.DecodeBase64Text("GZAvZmaKKHVIcixnAjA="))
                nextState = 70
                GoTo SetState
            Case 50
                AddTrans(Me, Strings2.DecodeBase64Text("TABJAEMARQBOAFMARQAtAEQAQQBUAEEALQBGAE8AUgA="), Strings2.DecodeBase64Text("MYrvU3hl2mS6cCAAJQBQAFIATwBEAFUAQwBUAF8ATgBBAE0ARQAlAA=="))
                pendingState = 9
                GoTo QueueState
            Case 44
                AddTrans(Me, Strings2.DecodeBase64Text("RgBJAEwARQBTAC0ASABUAE0ATAA="), Strings2.DecodeBase64Text("SABUAE0ATAAgAIdllGo="))
                nextState = 28
                GoTo SetState
            Case 46
                GoTo Step22
            Case 71
                GoTo Step23
            Case 0
State0:
                AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAA=="), Strings2.DecodeBase64Text("LYqaWw=="))
                pendingState = 78
                GoTo QueueState
            Case 55
                AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEQARQBMAEUAVABFAA=="), Strings2.DecodeBase64Text("GWqWbiAAKAAmAEQAKQA="))
                state = 84
                GoTo Dispatch
            Case 36
State36:
                AddTrans(Me, Strings2.DecodeBase64Text("UwBVAFIARQAtAFQATwAtAEMAQQBOAEMARQBMAA=="), Strings2.DecodeBase64Text(""))
                state = 0
                GoTo Dispatch
            Case 23
                AddTrans(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAEUATQBBAEkATABTAEUAVABUAEkATgBHAFMA"), Strings2.DecodeBase64Text("+5ZQW/WQsXstim5/"))
                pendingState = 12
                GoTo QueueState
            Case 83
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUwBVAEIAUwBDAFIASQBCAEUAUgBMAEkAUwBUAA=="), Strings2.DecodeBase64Text("Aoo2YodllGo="))
                nextState = 32
                GoTo SetState
            Case 27
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUwBVAEIASgBFAEMAVAA="), Strings2.DecodeBase64Text(""))
                nextState = 66
                GoTo SetState
            Case 68
                AddTrans(Me, Strings2.DecodeBase64Text("QwBPAFAAWQBSAEkARwBIAFQA"), Strings2.DecodeBase64Text("SHIKaw=="))
                state = 50
                GoTo Dispatch
            Case 63
                AddTrans(Me, Strings2.DecodeBase64Text("QwBNAEQAUABPAFAAMwBMAEUAQQBWAEUAVABFAFMAVABDAE8ATgBOAEUAQwBUAEkATwBOAA=="), Strings2.DecodeBase64Text("LG5miiOQpWM="))
                state = 20
                GoTo Dispatch
            Case 77
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAVQBTAEUAQgBDAEMA"), Strings2.DecodeBase64Text("JgBCAEMAQwA="))
                nextState = 69
                GoTo SetState
            Case 61
                GoTo Step24
            Case 26
                GoTo Step25
            Case 86
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUwBNAFQAUABQAEEAUwBTAFcATwBSAEQA"), Strings2.DecodeBase64Text("xlu8eA=="))
                pendingState = 13
                GoTo QueueState
            Case 18
                AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEMAUgBFAEEAVABFAA=="), Strings2.DecodeBase64Text("+l7LeiAAKAAmAEMAKQA="))
                pendingState = 80
                GoTo QueueState
            Case 1
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABSAE8ARwBSAEUAUwBTAEIAQQBSAC0AUwBFAE4ARABJAE4ARwA="), Strings2.DecodeBase64Text("fHYBkPWQ9k4CMA=="))
                nextState = 2
                GoTo SetState
            Case 32
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUwBFAE4ARABFAFIA"), Strings2.DecodeBase64Text("fHYBkAWA"))
                state = 90
                GoTo Dispatch
            Case 90
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUgBFAFAATABZAFQATwA="), Strings2.DecodeBase64Text("3laGiQ=="))
                pendingState = 49
                GoTo QueueState
            Case 37
                AddTrans(Me, Strings2.DecodeBase64Text("QwBPAE4ATgBFAEMAVABJAE8ATgAtAFQARQBTAFQALQBFAFIAUgBPAFIA"), Strings2.DecodeBase64Text(""))
                nextState = 21
                GoTo SetState
            Case 15
                AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUARgBJAEwARQBMAEEATgBHAFUAQQBHAEUA"), Strings2.DecodeBase64Text("nooAig=="))
                ' If CheckFlowB returns True, State36 runs instead and dispatches straight to 0,
                ' so the staged 73 is dropped.
                nextState = 73
                If CheckFlowB() Then
                    GoTo State36
                End If
                GoTo SetState
            Case 31
                AddTrans(Me, Strings2.DecodeBase64Text("QwBNAEQAQwBPAFAAWQBGAFIATwBNAEoATwBJAE4A"), Strings2.DecodeBase64Text("B4n9iCAAKAAmAEMAKQA="))
                pendingState = 76
                GoTo QueueState
            Case 42
                AddTrans(Me, Strings2.DecodeBase64Text("QwBNAEQARQBYAEkAVAA="), Strings2.DecodeBase64Text("UH1fZw=="))
                nextState = 1
                GoTo SetState
            Case 12
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwASABUAE0ATAA="), Strings2.DecodeBase64Text("SABUAE0ATAAgAIdllGo="))
                ' If CheckFlowB returns True, State7 overwrites nextState with 70 and the staged
                ' 58 is dropped.
                nextState = 58
                If CheckFlowB() Then
                    GoTo State7
                End If
                GoTo SetState
            Case 47
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUwBFAFIAVgBFAFIA"), Strings2.DecodeBase64Text("Ok8NZ2hW"))
                state = 72
                GoTo Dispatch
            Case 60
                AddTrans(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAFMATQBUAFAAUwBFAFQAVABJAE4ARwBTAA=="), Strings2.DecodeBase64Text("LYpufw=="))
                state = 88
                GoTo Dispatch
            Case 3
State3:
                AddTrans(Me, Strings2.DecodeBase64Text("QwBSAEUAQQBUAEUA"), Strings2.DecodeBase64Text("+l7Leg=="))
                state = 48
                GoTo Dispatch
            Case 59
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUABBAFMAUwBXAE8AUgBEAA=="), Strings2.DecodeBase64Text("4paLlSAAxlu8eA=="))
                state = 56
                GoTo Dispatch
            Case 75
                AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUASABFAEwAUABIAEUATABQAFQATwBQAEkAQwBTAA=="), Strings2.DecodeBase64Text("a16pUjtOTJg="))
                state = 62
                GoTo Dispatch
            Case 5
                AddTrans(Me, Strings2.DecodeBase64Text("QwBPAE4ATgBFAEMAVABJAE8ATgAtAFQARQBTAFQALQBPAEsA"), Strings2.DecodeBase64Text(""))
                state = 37
                GoTo Dispatch
            ' Both values share one handler, which always moves on to state 43.
            Case 10, 79
                AddTrans(Me, Strings2.DecodeBase64Text("RgBJAEwARQBTAC0AVABFAFgAVAA="), Strings2.DecodeBase64Text("h2UsZ4dllGo="))
                state = 43
                GoTo Dispatch
            Case 24
                AddTrans(Me, Strings2.DecodeBase64Text("QQBCAE8AVQBUAC0ASQBTAC0AQwBPAFAAWQBSAEkARwBIAFQA"), Strings2.DecodeBase64Text("JQBQAFIATwBEAFUAQwBUAF8ATgBBAE0ARQAlACAAL2ZIcgprIABIAGUAbgBrAGUALQBLAHUAIABTAG8AZgB0AHcAYQByAGUAIAAoACUAWQBFAEEAUgAlACkA"))
                nextState = 40
                GoTo SetState
            Case 2
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABSAE8ARwBSAEUAUwBTAEIAQQBSAC0AUgBFAEMARQBJAFYARQAtAEoATwBJAE4A"), Strings2.DecodeBase64Text("NmXWU6BSZVH1kPZOAjA="))
                pendingState = 16
                GoTo QueueState
            Case 80
                GoTo Step26
            Case 40
                GoTo Step27
            Case 74
                GoTo Step28
            Case 25
                GoTo Step29
            Case 82
                AddTrans(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAEEAQgBPAFUAVAA="), Strings2.DecodeBase64Text("3JW8ZSAAJQBQAFIATwBEAFUAQwBUAF8ATgBBAE0ARQAlAA=="))
                nextState = 24
                GoTo SetState
            Case 67
                AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAQQBUAFQAQQBDAEgATQBFAE4AVABTAA=="), Strings2.DecodeBase64Text(""))
                pendingState = 77
                GoTo QueueState
            Case 85
                AddTrans(Me, Strings2.DecodeBase64Text("QwBMAEkAQwBLAC0AVABPAC0AQwBBAE4AQwBFAEwA"), Strings2.DecodeBase64Text(""))
                nextState = 36
                GoTo SetState
            Case 20
                AddTrans(Me, Strings2.DecodeBase64Text("RQBSAFIATwBSAC0AUgBFAEEARABJAE4ARwAtAEUATQBBAEkATAAtAEEARABEAFIARQBTAFMA"), Strings2.DecodeBase64Text(""))
                ' If CheckFlowB returns True, State0 queues 78 through pendingState and QueueState
                ' overwrites the staged 82.
                nextState = 82
                If CheckFlowB() Then
                    GoTo State0
                End If
                GoTo SetState
            Case 70
                AddTrans(Me, Strings2.DecodeBase64Text("UABSAE8ARABVAEMAVAA="), Strings2.DecodeBase64Text("InXBVA=="))
                state = 33
                GoTo Dispatch
            Case 76
                GoTo Step30
            Case 81
                GoTo Step31
            Case 30
                GoTo Step32
            Case 94
                GoTo Step33
            ' For any state value with no Case of its own, CheckFlowA decides the next step: True
            ' goes to 52 (Step17), and False leaves the Select and falls to the AddTrans call
            ' after it.
            Case Else
                nextState = 52
                If CheckFlowA() Then
                    GoTo SetState
                End If
        End Select
        ' This is reached only when the Select ends without a jump, that is, from Case 69 or from
        ' Case Else when CheckFlowA returned False.
        AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAVQBTAEUAQgBDAEMAMgA="), Strings2.DecodeBase64Text(""))
        nextState = 35
        GoTo SetState
' If CheckFlowA returns True, control goes to 29; otherwise it falls into Step13, which queues 74.
Step12:
        AddTrans(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMATABFAEEAVgBFAA=="), Strings2.DecodeBase64Text("4paLlQ=="))
        nextState = 29
        If CheckFlowA() Then
            GoTo SetState
        End If
Step13:
        AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFIARQBOAEEATQBFAA=="), Strings2.DecodeBase64Text(""))
        pendingState = 74
        GoTo QueueState
' Step14 adds its pair and falls through Step15 into Step29. Case 38 enters at Step15 and so skips
' Step14's pair.
Step14:
        AddTrans(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMAUwBFAFQAVABJAE4ARwBTAA=="), Strings2.DecodeBase64Text("LYpufw=="))
Step15:
        GoTo Step29
' Step16 adds no pair; it only moves on to state 25, which is Step29.
Step16:
        nextState = 25
        GoTo SetState
Step17:
        AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAEEAQwBDAE8AVQBOAFQA"), Strings2.DecodeBase64Text(""))
        pendingState = 54
        GoTo QueueState
' When CheckFlowB returns False, control goes to 17. When it returns True, control falls into
' Step19, adds that pair as well, and dispatches to 5.
Step18:
        AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUAQwBSAEUAQQBUAEUAVABFAFgAVABGAFIATwBNAEgAVABNAEwA"), Strings2.DecodeBase64Text("nl9IAFQATQBMAIdllGotTvpey3qHZSxnlGpIaA=="))
        nextState = 17
        If Not CheckFlowB() Then
            GoTo SetState
        End If
Step19:
        AddTrans(Me, Strings2.DecodeBase64Text("QwBNAEQAUwBNAFQAUABUAEUAUwBUAEMATwBOAE4ARQBDAFQASQBPAE4A"), Strings2.DecodeBase64Text("LG5miiOQpWM="))
        state = 5
        GoTo Dispatch
' If CheckFlowA returns True, control goes to 27; otherwise it falls into Step21, which dispatches
' to 89.
Step20:
        AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFMAVQBCAEoARQBDAFQA"), Strings2.DecodeBase64Text(""))
        nextState = 27
        If CheckFlowA() Then
            GoTo SetState
        End If
Step21:
        AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEwATwBBAEQAXwBEAEUARgBBAFUATABUAA=="), Strings2.DecodeBase64Text(""))
        state = 89
        GoTo Dispatch
' If CheckFlowA returns True, control goes to 42; otherwise it falls into Step23, which moves on
' to 22.
Step22:
        AddTrans(Me, Strings2.DecodeBase64Text("QwBNAEQAUwBFAE4ARAA="), Strings2.DecodeBase64Text("AZD6UQ=="))
        nextState = 42
        If CheckFlowA() Then
            GoTo SetState
        End If
Step23:
        AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwASQBOAFQARQBSAFYAQQBMAA=="), Strings2.DecodeBase64Text("+HaUlkJmk5U="))
        nextState = 22
        GoTo SetState
' If CheckFlowA returns True, control goes to 34; otherwise it falls into Step25, which queues 63.
Step24:
        AddTrans(Me, Strings2.DecodeBase64Text("RABFAEwARQBUAEUA"), Strings2.DecodeBase64Text(""))
        nextState = 34
        If CheckFlowA() Then
            GoTo SetState
        End If
Step25:
        AddTrans(Me, Strings2.DecodeBase64Text("QwBNAEQAUABPAFAAMwBKAE8ASQBOAFQARQBTAFQAQwBPAE4ATgBFAEMAVABJAE8ATgA="), Strings2.DecodeBase64Text("LG5miiOQpWM="))
        pendingState = 63
        GoTo QueueState
' Note the negated test: CheckFlowB False goes to 45, and True falls into Step27, which dispatches
' to 91.
Step26:
        AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFMAQQBWAEUA"), Strings2.DecodeBase64Text(""))
        nextState = 45
        If Not CheckFlowB() Then
            GoTo SetState
        End If
Step27:
        AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAQQBEAEQAUgBFAFMAUwA="), Strings2.DecodeBase64Text("y4rrW2VROgBcAG4AXABuAE0AYQByAHQAaQBuACAASABlAG4AawBlAFwAbgBOAG8AcgBkAGgAYQB1AHMAZQByACAAUwB0AHIALgAgADEANgBcAG4AMQAwADUAOAA5ACAAQgBlAHIAbABpAG4ALAAgALdfC1c="))
        state = 91
        GoTo Dispatch
' If CheckFlowA returns True, control goes to 55; otherwise it falls into Step29.
Step28:
        AddTrans(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFUAUABEAEEAVABFAA=="), Strings2.DecodeBase64Text(""))
        nextState = 55
        If CheckFlowA() Then
            GoTo SetState
        End If
' Queuing 51 returns to Step12. If CheckFlowA returns False there and again in Step28 (reached via
' 74), control comes back here, so this cycle repeats while both tests keep returning False.
Step29:
        AddTrans(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMASgBPAEkATgA="), Strings2.DecodeBase64Text(""))
        pendingState = 51
        GoTo QueueState
' CheckFlowB False goes to 26; True falls into Step31, which dispatches to 57.
Step30:
        AddTrans(Me, Strings2.DecodeBase64Text("QwBNAEQAUABPAFAAMwBSAEUAQwBFAEkAVgBFAA=="), Strings2.DecodeBase64Text(""))
        nextState = 26
        If Not CheckFlowB() Then
            GoTo SetState
        End If
Step31:
        AddTrans(Me, Strings2.DecodeBase64Text("TABCAEwAUwBNAFQAUABQAE8AUgBUAA=="), Strings2.DecodeBase64Text("73rjUw=="))
        state = 57
        GoTo Dispatch
' CheckFlowB False goes to 14. True falls straight into Step33 and returns, so on the path where
' CheckFlowA returned True at entry, the method can end after adding just this one pair.
Step32:
        AddTrans(Me, Strings2.DecodeBase64Text("TABJAEMARQBOAFMARQAtAFcAUgBPAE4ARwAtAFYARQBSAFMASQBPAE4A"), Strings2.DecodeBase64Text("GZAxiu9Th2WUaiFx1WyxlYCLGZALUAt6D19IcixnAjA="))
        nextState = 14
        If Not CheckFlowB() Then
            GoTo SetState
        End If
' Step33 is the last label before End Sub, and it is reached from Case 94 or by falling out of
' Step32.
Step33:
    End Sub

End Class
