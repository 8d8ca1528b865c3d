Option Explicit On
#Region "IMPORT"
Imports MySql.Data.MySqlClient
Imports System.Threading.Thread
Imports tcpServer
Imports System.Resources
Imports CabLib
Imports HD35AP_S.Strutture
Imports System.ServiceProcess
Imports HD35AP_S.Lingua
Imports System.Web

#End Region

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "STRUTTURA_DATI"

    ''' <summary>
    ''' Copies every field of Info_NET(matr, oldaddr) into Info_NET(matr, newaddr), one assignment
    ''' at a time. It returns True if all of them ran and False if any of them threw. The old slot
    ''' is only read, so afterwards both slots hold the same values. Both sides use the same matr,
    ''' so the copy never moves a record to a different first index.
    ''' </summary>
    Private Function CopyFromTo_Info_NET(newaddr As Integer, oldaddr As Integer)
        ' Any exception in the block ends the copy at the failing assignment, for example an index
        ' outside the bounds of Info_NET or of ch_vect. Nothing is undone. Fields written before
        ' that point stay in the new slot, later fields keep whatever the new slot held before,
        ' and the caller only sees False.
        Try

            ' Only the fields named below are carried over. A field added to the record or to a
            ' channel stays as it was in the new slot until an assignment for it is added here.
            Info_NET(matr, newaddr).Present = Info_NET(matr, oldaddr).Present
            ' AddrID is taken from the old slot, not set from newaddr, so after the copy the new
            ' slot holds the old slot's AddrID.
            Info_NET(matr, newaddr).AddrID = Info_NET(matr, oldaddr).AddrID
            ' NLogPage opens the run of header fields after AddrID. Every line reads only
            ' Info_NET(matr, oldaddr) and writes only Info_NET(matr, newaddr). When the two
            ' addresses differ, no line depends on a value written by an earlier one, and the
            ' order only decides how far the copy gets before an exception. Counting Present and
            ' AddrID, NLogPage is assignment 3 of 434.
            Info_NET(matr, newaddr).NLogPage = Info_NET(matr, oldaddr).NLogPage
            ' If newaddr or oldaddr lies outside the second index range of Info_NET, or matr lies
            ' outside the first, the exception is already raised on the Present line, before any
            ' field is written. A False return can therefore mean that nothing changed at all. A
            ' False caused by a short ch_vect comes later, after all 20 header assignments have
            ' landed.
            Info_NET(matr, newaddr).FlashCapacity = Info_NET(matr, oldaddr).FlashCapacity
            ' When newaddr equals oldaddr, each line assigns a field to itself. The slot ends as
            ' it started and the function still returns True, because no test detects or skips
            ' that case.
            Info_NET(matr, newaddr).InstrModel = Info_NET(matr, oldaddr).InstrModel
            ' InstrModel and InstrType are copied on separate lines. Nothing checks that they
            ' agree with each other or with the channel fields further down, so the new slot takes
            ' whatever pairing the old slot held.
            Info_NET(matr, newaddr).InstrType = Info_NET(matr, oldaddr).InstrType
            ' After a True return both slots hold the same InstrSN. Any scan over the second index
            ' of Info_NET for matr that matches on InstrSN therefore finds two slots until one of
            ' them is overwritten.
            Info_NET(matr, newaddr).InstrSN = Info_NET(matr, oldaddr).InstrSN
            ' ProbeSN is a member of its own next to InstrSN and is duplicated the same way. For a
            ' fixed matr, assignments 7 and 8 leave the two slots equal on both values.
            Info_NET(matr, newaddr).ProbeSN = Info_NET(matr, oldaddr).ProbeSN
            ' GroupName moves as stored, so the new slot ends with the same GroupName as the old
            ' one. The routine neither clears nor renames it.
            Info_NET(matr, newaddr).GroupName = Info_NET(matr, oldaddr).GroupName
            ' This is the record-level UserCode, assignment 10. Each channel has its own UserCode
            ' and fgUserCode inside ch_vect, copied in the blocks below. The two levels are
            ' separate members, so an edit to one set of lines does not reach the other.
            Info_NET(matr, newaddr).UserCode = Info_NET(matr, oldaddr).UserCode
            ' InstrFirmVer and InstrFirmDate are two independent assignments, 11 and 12. Nothing
            ' checks that they belong together, and neither is read back by this routine.
            Info_NET(matr, newaddr).InstrFirmVer = Info_NET(matr, oldaddr).InstrFirmVer
            Info_NET(matr, newaddr).InstrFirmDate = Info_NET(matr, oldaddr).InstrFirmDate
            ' RF_Log_Time and RFTime_MIN, assignments 13 and 14, are copied independently. This
            ' routine derives neither from the other, so the new slot holds exactly the pair the
            ' old slot held, even if the two disagree.
            Info_NET(matr, newaddr).RF_Log_Time = Info_NET(matr, oldaddr).RF_Log_Time
            Info_NET(matr, newaddr).RFTime_MIN = Info_NET(matr, oldaddr).RFTime_MIN
            ' Frequency, ConnMode and ConnStatus are taken unchanged. ConnStatus in particular is
            ' not reset, so right after the copy the new slot reports the status value the old
            ' slot last held.
            Info_NET(matr, newaddr).Frequency = Info_NET(matr, oldaddr).Frequency
            Info_NET(matr, newaddr).ConnMode = Info_NET(matr, oldaddr).ConnMode
            ' LogicalChannel is only copied here. It plays no part in choosing which ch_vect
            ' entries move, because the blocks below use the fixed positions 0 to 11 whatever
            ' LogicalChannel holds.
            Info_NET(matr, newaddr).LogicalChannel = Info_NET(matr, oldaddr).LogicalChannel
            Info_NET(matr, newaddr).ConnStatus = Info_NET(matr, oldaddr).ConnStatus
            ' RecStruct is moved in one assignment, number 19, and the routine does not look
            ' inside it. Date_Time below completes the 20 header assignments.
            Info_NET(matr, newaddr).RecStruct = Info_NET(matr, oldaddr).RecStruct
            ' Date_Time is copied as stored, not refreshed, so the new slot carries the old slot's
            ' time.
            Info_NET(matr, newaddr).Date_Time = Info_NET(matr, oldaddr).Date_Time
            ' Channel blocks follow for channels 0 to 11. Each block has the same 31 assignments
            ' in the same order: 15 named fields, then L_Al0 to L_Al7, then H_Al0 to H_Al7. Both
            ' slots need ch_vect to hold at least 12 channels, or the copy stops at the first
            ' missing one.
            Info_NET(matr, newaddr).ch_vect(0).fgUserCode = Info_NET(matr, oldaddr).ch_vect(0).fgUserCode
            ' The routine does not test fgUserCode before taking UserCode. Whatever the flag
            ' holds, both members are copied, so a later reader of the new slot sees the same flag
            ' and value combination as the old slot.
            Info_NET(matr, newaddr).ch_vect(0).UserCode = Info_NET(matr, oldaddr).ch_vect(0).UserCode
            ' No block is skipped because of what fgChPresent holds in the old slot. All twelve
            ' blocks run on every call that gets past the header, so every channel of the new slot
            ' up to index 11 is overwritten.
            Info_NET(matr, newaddr).ch_vect(0).fgChPresent = Info_NET(matr, oldaddr).ch_vect(0).fgChPresent
            ' fgTipoMeas, fgUnitMeas and fgResolution are copied as stored, with no check that
            ' they fit together or match InstrType. The new channel takes the old combination as
            ' it is.
            Info_NET(matr, newaddr).ch_vect(0).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(0).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(0).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(0).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(0).fgResolution = Info_NET(matr, oldaddr).ch_vect(0).fgResolution
            ' fgTh is copied before DwTh and UpTh, but nothing here reads it to decide whether to
            ' copy them. All three are assigned whatever fgTh holds.
            Info_NET(matr, newaddr).ch_vect(0).fgTh = Info_NET(matr, oldaddr).ch_vect(0).fgTh
            ' No ordering between DwTh and UpTh is checked. If the old channel held a DwTh above
            ' its UpTh, the new channel holds that same pair.
            Info_NET(matr, newaddr).ch_vect(0).DwTh = Info_NET(matr, oldaddr).ch_vect(0).DwTh
            ' Inside a block, fgUserCode is the 1st assignment, UpTh the 9th, Increment the 15th,
            ' L_Al0 the 16th and H_Al7 the 31st. Channel 0 starts at assignment 21, so UpTh here
            ' is assignment 29 of 434.
            Info_NET(matr, newaddr).ch_vect(0).UpTh = Info_NET(matr, oldaddr).ch_vect(0).UpTh
            ' Meas, Qualif and Alarm are copied along with the settings. The new slot therefore
            ' starts with the reading and alarm state the old slot held at the moment of the copy.
            Info_NET(matr, newaddr).ch_vect(0).Meas = Info_NET(matr, oldaddr).ch_vect(0).Meas
            ' Qualif sits right after Meas, so the reading and its Qualif reach the new slot as
            ' the same pair they formed in the old one.
            Info_NET(matr, newaddr).ch_vect(0).Qualif = Info_NET(matr, oldaddr).ch_vect(0).Qualif
            Info_NET(matr, newaddr).ch_vect(0).Alarm = Info_NET(matr, oldaddr).ch_vect(0).Alarm
            ' MaxTh and MinTh are members distinct from DwTh and UpTh and have their own lines. As
            ' with that pair, no check is made that MinTh does not exceed MaxTh.
            Info_NET(matr, newaddr).ch_vect(0).MaxTh = Info_NET(matr, oldaddr).ch_vect(0).MaxTh
            Info_NET(matr, newaddr).ch_vect(0).MinTh = Info_NET(matr, oldaddr).ch_vect(0).MinTh
            ' For channel 0, Increment is assignment 35 of 434 (block start 21 plus 14). It is the
            ' last line before the run of L_Al members.
            Info_NET(matr, newaddr).ch_vect(0).Increment = Info_NET(matr, oldaddr).ch_vect(0).Increment
            ' The eight L_Al and eight H_Al entries are copied one by one. A change in how many
            ' there are, or in their names, has to be made in all twelve channel blocks.
            Info_NET(matr, newaddr).ch_vect(0).L_Al0 = Info_NET(matr, oldaddr).ch_vect(0).L_Al0
            ' L_Al0 to L_Al7 are eight members addressed by name, so they cannot be walked with an
            ' index. Each needs its own line in every block, which is what makes a block 31 lines
            ' long.
            Info_NET(matr, newaddr).ch_vect(0).L_Al1 = Info_NET(matr, oldaddr).ch_vect(0).L_Al1
            Info_NET(matr, newaddr).ch_vect(0).L_Al2 = Info_NET(matr, oldaddr).ch_vect(0).L_Al2
            Info_NET(matr, newaddr).ch_vect(0).L_Al3 = Info_NET(matr, oldaddr).ch_vect(0).L_Al3
            Info_NET(matr, newaddr).ch_vect(0).L_Al4 = Info_NET(matr, oldaddr).ch_vect(0).L_Al4
            Info_NET(matr, newaddr).ch_vect(0).L_Al5 = Info_NET(matr, oldaddr).ch_vect(0).L_Al5
            Info_NET(matr, newaddr).ch_vect(0).L_Al6 = Info_NET(matr, oldaddr).ch_vect(0).L_Al6
            Info_NET(matr, newaddr).ch_vect(0).L_Al7 = Info_NET(matr, oldaddr).ch_vect(0).L_Al7
            ' In channel 0 the L_Al run covers assignments 36 to 43 and the H_Al run covers 44 to
            ' 51, so H_Al7 at the end of this block is assignment 51.
            Info_NET(matr, newaddr).ch_vect(0).H_Al0 = Info_NET(matr, oldaddr).ch_vect(0).H_Al0
            Info_NET(matr, newaddr).ch_vect(0).H_Al1 = Info_NET(matr, oldaddr).ch_vect(0).H_Al1
            Info_NET(matr, newaddr).ch_vect(0).H_Al2 = Info_NET(matr, oldaddr).ch_vect(0).H_Al2
            Info_NET(matr, newaddr).ch_vect(0).H_Al3 = Info_NET(matr, oldaddr).ch_vect(0).H_Al3
            Info_NET(matr, newaddr).ch_vect(0).H_Al4 = Info_NET(matr, oldaddr).ch_vect(0).H_Al4
            Info_NET(matr, newaddr).ch_vect(0).H_Al5 = Info_NET(matr, oldaddr).ch_vect(0).H_Al5
            Info_NET(matr, newaddr).ch_vect(0).H_Al6 = Info_NET(matr, oldaddr).ch_vect(0).H_Al6
            ' No L_Al member is compared with its H_Al partner, so a pair with L_Al above H_Al is
            ' carried across unchanged.
            Info_NET(matr, newaddr).ch_vect(0).H_Al7 = Info_NET(matr, oldaddr).ch_vect(0).H_Al7
            ' Channel 1 uses the same fields in the same order as channel 0. If this block throws,
            ' channel 0 is already written to the new slot.
            Info_NET(matr, newaddr).ch_vect(1).fgUserCode = Info_NET(matr, oldaddr).ch_vect(1).fgUserCode
            ' Block k starts at assignment 21 + 31k, so channel 1 covers assignments 52 to 82. If
            ' ch_vect on either slot has a single entry, the fgUserCode line above throws after 51
            ' assignments and the call returns False.
            Info_NET(matr, newaddr).ch_vect(1).UserCode = Info_NET(matr, oldaddr).ch_vect(1).UserCode
            Info_NET(matr, newaddr).ch_vect(1).fgChPresent = Info_NET(matr, oldaddr).ch_vect(1).fgChPresent
            Info_NET(matr, newaddr).ch_vect(1).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(1).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(1).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(1).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(1).fgResolution = Info_NET(matr, oldaddr).ch_vect(1).fgResolution
            Info_NET(matr, newaddr).ch_vect(1).fgTh = Info_NET(matr, oldaddr).ch_vect(1).fgTh
            Info_NET(matr, newaddr).ch_vect(1).DwTh = Info_NET(matr, oldaddr).ch_vect(1).DwTh
            Info_NET(matr, newaddr).ch_vect(1).UpTh = Info_NET(matr, oldaddr).ch_vect(1).UpTh
            ' Each line of this block differs from channel 0 only in the literal index 1, written
            ' on both sides. An edit that changes the index on one side only would copy one
            ' channel's member into another channel without any exception.
            Info_NET(matr, newaddr).ch_vect(1).Meas = Info_NET(matr, oldaddr).ch_vect(1).Meas
            Info_NET(matr, newaddr).ch_vect(1).Qualif = Info_NET(matr, oldaddr).ch_vect(1).Qualif
            Info_NET(matr, newaddr).ch_vect(1).Alarm = Info_NET(matr, oldaddr).ch_vect(1).Alarm
            Info_NET(matr, newaddr).ch_vect(1).MaxTh = Info_NET(matr, oldaddr).ch_vect(1).MaxTh
            Info_NET(matr, newaddr).ch_vect(1).MinTh = Info_NET(matr, oldaddr).ch_vect(1).MinTh
            Info_NET(matr, newaddr).ch_vect(1).Increment = Info_NET(matr, oldaddr).ch_vect(1).Increment
            ' L_Al0 of channel 1 is assignment 67 (52 plus 15). The alarm members start at the
            ' same offset in every block.
            Info_NET(matr, newaddr).ch_vect(1).L_Al0 = Info_NET(matr, oldaddr).ch_vect(1).L_Al0
            Info_NET(matr, newaddr).ch_vect(1).L_Al1 = Info_NET(matr, oldaddr).ch_vect(1).L_Al1
            Info_NET(matr, newaddr).ch_vect(1).L_Al2 = Info_NET(matr, oldaddr).ch_vect(1).L_Al2
            Info_NET(matr, newaddr).ch_vect(1).L_Al3 = Info_NET(matr, oldaddr).ch_vect(1).L_Al3
            Info_NET(matr, newaddr).ch_vect(1).L_Al4 = Info_NET(matr, oldaddr).ch_vect(1).L_Al4
            Info_NET(matr, newaddr).ch_vect(1).L_Al5 = Info_NET(matr, oldaddr).ch_vect(1).L_Al5
            Info_NET(matr, newaddr).ch_vect(1).L_Al6 = Info_NET(matr, oldaddr).ch_vect(1).L_Al6
            Info_NET(matr, newaddr).ch_vect(1).L_Al7 = Info_NET(matr, oldaddr).ch_vect(1).L_Al7
            ' H_Al0 of channel 1 is assignment 75 (block start 52 plus 23), and the block ends
            ' with H_Al7 at 82.
            Info_NET(matr, newaddr).ch_vect(1).H_Al0 = Info_NET(matr, oldaddr).ch_vect(1).H_Al0
            Info_NET(matr, newaddr).ch_vect(1).H_Al1 = Info_NET(matr, oldaddr).ch_vect(1).H_Al1
            Info_NET(matr, newaddr).ch_vect(1).H_Al2 = Info_NET(matr, oldaddr).ch_vect(1).H_Al2
            Info_NET(matr, newaddr).ch_vect(1).H_Al3 = Info_NET(matr, oldaddr).ch_vect(1).H_Al3
            Info_NET(matr, newaddr).ch_vect(1).H_Al4 = Info_NET(matr, oldaddr).ch_vect(1).H_Al4
            Info_NET(matr, newaddr).ch_vect(1).H_Al5 = Info_NET(matr, oldaddr).ch_vect(1).H_Al5
            Info_NET(matr, newaddr).ch_vect(1).H_Al6 = Info_NET(matr, oldaddr).ch_vect(1).H_Al6
            ' H_Al7 of channel 1 is assignment 82. Once it runs, 62 of the 372 channel assignments
            ' are done, and channel 2 starts at 83.
            Info_NET(matr, newaddr).ch_vect(1).H_Al7 = Info_NET(matr, oldaddr).ch_vect(1).H_Al7
            ' Channel 2. If it fails, channels 0 and 1 are already copied and this channel is only
            ' partly copied.
            Info_NET(matr, newaddr).ch_vect(2).fgUserCode = Info_NET(matr, oldaddr).ch_vect(2).fgUserCode
            ' Channel 2 covers assignments 83 to 113. A ch_vect(2) out of range on either slot
            ' throws on the fgUserCode line above, before any member of this block is written, so
            ' an index failure leaves the whole channel as it was.
            Info_NET(matr, newaddr).ch_vect(2).UserCode = Info_NET(matr, oldaddr).ch_vect(2).UserCode
            Info_NET(matr, newaddr).ch_vect(2).fgChPresent = Info_NET(matr, oldaddr).ch_vect(2).fgChPresent
            Info_NET(matr, newaddr).ch_vect(2).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(2).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(2).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(2).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(2).fgResolution = Info_NET(matr, oldaddr).ch_vect(2).fgResolution
            Info_NET(matr, newaddr).ch_vect(2).fgTh = Info_NET(matr, oldaddr).ch_vect(2).fgTh
            Info_NET(matr, newaddr).ch_vect(2).DwTh = Info_NET(matr, oldaddr).ch_vect(2).DwTh
            Info_NET(matr, newaddr).ch_vect(2).UpTh = Info_NET(matr, oldaddr).ch_vect(2).UpTh
            ' Meas, Qualif and Alarm are read from the old slot only, so their order here changes
            ' nothing when the addresses differ. When the addresses are equal, each line is a
            ' self-assignment and the order again does not matter.
            Info_NET(matr, newaddr).ch_vect(2).Meas = Info_NET(matr, oldaddr).ch_vect(2).Meas
            Info_NET(matr, newaddr).ch_vect(2).Qualif = Info_NET(matr, oldaddr).ch_vect(2).Qualif
            Info_NET(matr, newaddr).ch_vect(2).Alarm = Info_NET(matr, oldaddr).ch_vect(2).Alarm
            Info_NET(matr, newaddr).ch_vect(2).MaxTh = Info_NET(matr, oldaddr).ch_vect(2).MaxTh
            Info_NET(matr, newaddr).ch_vect(2).MinTh = Info_NET(matr, oldaddr).ch_vect(2).MinTh
            Info_NET(matr, newaddr).ch_vect(2).Increment = Info_NET(matr, oldaddr).ch_vect(2).Increment
            Info_NET(matr, newaddr).ch_vect(2).L_Al0 = Info_NET(matr, oldaddr).ch_vect(2).L_Al0
            Info_NET(matr, newaddr).ch_vect(2).L_Al1 = Info_NET(matr, oldaddr).ch_vect(2).L_Al1
            Info_NET(matr, newaddr).ch_vect(2).L_Al2 = Info_NET(matr, oldaddr).ch_vect(2).L_Al2
            ' L_Al3 of channel 2 is assignment 101 (83 plus 18). The L_Al run of this channel
            ' spans 98 to 105.
            Info_NET(matr, newaddr).ch_vect(2).L_Al3 = Info_NET(matr, oldaddr).ch_vect(2).L_Al3
            Info_NET(matr, newaddr).ch_vect(2).L_Al4 = Info_NET(matr, oldaddr).ch_vect(2).L_Al4
            Info_NET(matr, newaddr).ch_vect(2).L_Al5 = Info_NET(matr, oldaddr).ch_vect(2).L_Al5
            Info_NET(matr, newaddr).ch_vect(2).L_Al6 = Info_NET(matr, oldaddr).ch_vect(2).L_Al6
            Info_NET(matr, newaddr).ch_vect(2).L_Al7 = Info_NET(matr, oldaddr).ch_vect(2).L_Al7
            Info_NET(matr, newaddr).ch_vect(2).H_Al0 = Info_NET(matr, oldaddr).ch_vect(2).H_Al0
            Info_NET(matr, newaddr).ch_vect(2).H_Al1 = Info_NET(matr, oldaddr).ch_vect(2).H_Al1
            Info_NET(matr, newaddr).ch_vect(2).H_Al2 = Info_NET(matr, oldaddr).ch_vect(2).H_Al2
            Info_NET(matr, newaddr).ch_vect(2).H_Al3 = Info_NET(matr, oldaddr).ch_vect(2).H_Al3
            Info_NET(matr, newaddr).ch_vect(2).H_Al4 = Info_NET(matr, oldaddr).ch_vect(2).H_Al4
            Info_NET(matr, newaddr).ch_vect(2).H_Al5 = Info_NET(matr, oldaddr).ch_vect(2).H_Al5
            Info_NET(matr, newaddr).ch_vect(2).H_Al6 = Info_NET(matr, oldaddr).ch_vect(2).H_Al6
            Info_NET(matr, newaddr).ch_vect(2).H_Al7 = Info_NET(matr, oldaddr).ch_vect(2).H_Al7
            ' Channel 3 follows the same 31-field pattern. It must stay in step with the other
            ' blocks if a channel field is added or renamed.
            Info_NET(matr, newaddr).ch_vect(3).fgUserCode = Info_NET(matr, oldaddr).ch_vect(3).fgUserCode
            ' Channel 3 covers assignments 114 to 144. Both slots are indexed with the same
            ' literal, so their ch_vect only need to agree up to index 11. Entries above 11 on
            ' either slot are never read or written by this routine.
            Info_NET(matr, newaddr).ch_vect(3).UserCode = Info_NET(matr, oldaddr).ch_vect(3).UserCode
            Info_NET(matr, newaddr).ch_vect(3).fgChPresent = Info_NET(matr, oldaddr).ch_vect(3).fgChPresent
            Info_NET(matr, newaddr).ch_vect(3).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(3).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(3).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(3).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(3).fgResolution = Info_NET(matr, oldaddr).ch_vect(3).fgResolution
            Info_NET(matr, newaddr).ch_vect(3).fgTh = Info_NET(matr, oldaddr).ch_vect(3).fgTh
            Info_NET(matr, newaddr).ch_vect(3).DwTh = Info_NET(matr, oldaddr).ch_vect(3).DwTh
            Info_NET(matr, newaddr).ch_vect(3).UpTh = Info_NET(matr, oldaddr).ch_vect(3).UpTh
            ' Meas of channel 3 is assignment 123 (114 plus 9), and Alarm of this channel is
            ' assignment 125.
            Info_NET(matr, newaddr).ch_vect(3).Meas = Info_NET(matr, oldaddr).ch_vect(3).Meas
            Info_NET(matr, newaddr).ch_vect(3).Qualif = Info_NET(matr, oldaddr).ch_vect(3).Qualif
            Info_NET(matr, newaddr).ch_vect(3).Alarm = Info_NET(matr, oldaddr).ch_vect(3).Alarm
            Info_NET(matr, newaddr).ch_vect(3).MaxTh = Info_NET(matr, oldaddr).ch_vect(3).MaxTh
            Info_NET(matr, newaddr).ch_vect(3).MinTh = Info_NET(matr, oldaddr).ch_vect(3).MinTh
            Info_NET(matr, newaddr).ch_vect(3).Increment = Info_NET(matr, oldaddr).ch_vect(3).Increment
            Info_NET(matr, newaddr).ch_vect(3).L_Al0 = Info_NET(matr, oldaddr).ch_vect(3).L_Al0
            Info_NET(matr, newaddr).ch_vect(3).L_Al1 = Info_NET(matr, oldaddr).ch_vect(3).L_Al1
            Info_NET(matr, newaddr).ch_vect(3).L_Al2 = Info_NET(matr, oldaddr).ch_vect(3).L_Al2
            Info_NET(matr, newaddr).ch_vect(3).L_Al3 = Info_NET(matr, oldaddr).ch_vect(3).L_Al3
            Info_NET(matr, newaddr).ch_vect(3).L_Al4 = Info_NET(matr, oldaddr).ch_vect(3).L_Al4
            Info_NET(matr, newaddr).ch_vect(3).L_Al5 = Info_NET(matr, oldaddr).ch_vect(3).L_Al5
            Info_NET(matr, newaddr).ch_vect(3).L_Al6 = Info_NET(matr, oldaddr).ch_vect(3).L_Al6
            Info_NET(matr, newaddr).ch_vect(3).L_Al7 = Info_NET(matr, oldaddr).ch_vect(3).L_Al7
            ' H_Al0 of channel 3 is assignment 137 (114 plus 23), and H_Al7 at the end of the
            ' block is 144.
            Info_NET(matr, newaddr).ch_vect(3).H_Al0 = Info_NET(matr, oldaddr).ch_vect(3).H_Al0
            Info_NET(matr, newaddr).ch_vect(3).H_Al1 = Info_NET(matr, oldaddr).ch_vect(3).H_Al1
            Info_NET(matr, newaddr).ch_vect(3).H_Al2 = Info_NET(matr, oldaddr).ch_vect(3).H_Al2
            Info_NET(matr, newaddr).ch_vect(3).H_Al3 = Info_NET(matr, oldaddr).ch_vect(3).H_Al3
            Info_NET(matr, newaddr).ch_vect(3).H_Al4 = Info_NET(matr, oldaddr).ch_vect(3).H_Al4
            Info_NET(matr, newaddr).ch_vect(3).H_Al5 = Info_NET(matr, oldaddr).ch_vect(3).H_Al5
            Info_NET(matr, newaddr).ch_vect(3).H_Al6 = Info_NET(matr, oldaddr).ch_vect(3).H_Al6
            Info_NET(matr, newaddr).ch_vect(3).H_Al7 = Info_NET(matr, oldaddr).ch_vect(3).H_Al7
            ' Channel 4 follows the same pattern as channel 0.
            Info_NET(matr, newaddr).ch_vect(4).fgUserCode = Info_NET(matr, oldaddr).ch_vect(4).fgUserCode
            ' Channel 4 covers assignments 145 to 175. If ch_vect on the new slot has four entries
            ' (indices 0 to 3), the line above throws. Assignments 1 to 144 have been made,
            ' channels 4 to 11 and the tail keep their earlier values, and the call returns False.
            Info_NET(matr, newaddr).ch_vect(4).UserCode = Info_NET(matr, oldaddr).ch_vect(4).UserCode
            Info_NET(matr, newaddr).ch_vect(4).fgChPresent = Info_NET(matr, oldaddr).ch_vect(4).fgChPresent
            Info_NET(matr, newaddr).ch_vect(4).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(4).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(4).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(4).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(4).fgResolution = Info_NET(matr, oldaddr).ch_vect(4).fgResolution
            Info_NET(matr, newaddr).ch_vect(4).fgTh = Info_NET(matr, oldaddr).ch_vect(4).fgTh
            Info_NET(matr, newaddr).ch_vect(4).DwTh = Info_NET(matr, oldaddr).ch_vect(4).DwTh
            Info_NET(matr, newaddr).ch_vect(4).UpTh = Info_NET(matr, oldaddr).ch_vect(4).UpTh
            ' Nothing here compares Meas with DwTh, UpTh, MinTh or MaxTh. The channel's Alarm is
            ' copied as stored, not recomputed from the copied reading.
            Info_NET(matr, newaddr).ch_vect(4).Meas = Info_NET(matr, oldaddr).ch_vect(4).Meas
            Info_NET(matr, newaddr).ch_vect(4).Qualif = Info_NET(matr, oldaddr).ch_vect(4).Qualif
            Info_NET(matr, newaddr).ch_vect(4).Alarm = Info_NET(matr, oldaddr).ch_vect(4).Alarm
            Info_NET(matr, newaddr).ch_vect(4).MaxTh = Info_NET(matr, oldaddr).ch_vect(4).MaxTh
            Info_NET(matr, newaddr).ch_vect(4).MinTh = Info_NET(matr, oldaddr).ch_vect(4).MinTh
            Info_NET(matr, newaddr).ch_vect(4).Increment = Info_NET(matr, oldaddr).ch_vect(4).Increment
            Info_NET(matr, newaddr).ch_vect(4).L_Al0 = Info_NET(matr, oldaddr).ch_vect(4).L_Al0
            Info_NET(matr, newaddr).ch_vect(4).L_Al1 = Info_NET(matr, oldaddr).ch_vect(4).L_Al1
            Info_NET(matr, newaddr).ch_vect(4).L_Al2 = Info_NET(matr, oldaddr).ch_vect(4).L_Al2
            Info_NET(matr, newaddr).ch_vect(4).L_Al3 = Info_NET(matr, oldaddr).ch_vect(4).L_Al3
            Info_NET(matr, newaddr).ch_vect(4).L_Al4 = Info_NET(matr, oldaddr).ch_vect(4).L_Al4
            Info_NET(matr, newaddr).ch_vect(4).L_Al5 = Info_NET(matr, oldaddr).ch_vect(4).L_Al5
            Info_NET(matr, newaddr).ch_vect(4).L_Al6 = Info_NET(matr, oldaddr).ch_vect(4).L_Al6
            Info_NET(matr, newaddr).ch_vect(4).L_Al7 = Info_NET(matr, oldaddr).ch_vect(4).L_Al7
            ' H_Al0 of channel 4 is assignment 168, and the H_Al run of this channel spans 168 to
            ' 175.
            Info_NET(matr, newaddr).ch_vect(4).H_Al0 = Info_NET(matr, oldaddr).ch_vect(4).H_Al0
            Info_NET(matr, newaddr).ch_vect(4).H_Al1 = Info_NET(matr, oldaddr).ch_vect(4).H_Al1
            Info_NET(matr, newaddr).ch_vect(4).H_Al2 = Info_NET(matr, oldaddr).ch_vect(4).H_Al2
            Info_NET(matr, newaddr).ch_vect(4).H_Al3 = Info_NET(matr, oldaddr).ch_vect(4).H_Al3
            Info_NET(matr, newaddr).ch_vect(4).H_Al4 = Info_NET(matr, oldaddr).ch_vect(4).H_Al4
            Info_NET(matr, newaddr).ch_vect(4).H_Al5 = Info_NET(matr, oldaddr).ch_vect(4).H_Al5
            Info_NET(matr, newaddr).ch_vect(4).H_Al6 = Info_NET(matr, oldaddr).ch_vect(4).H_Al6
            Info_NET(matr, newaddr).ch_vect(4).H_Al7 = Info_NET(matr, oldaddr).ch_vect(4).H_Al7
            ' Channel 5 follows the same pattern as channel 0.
            Info_NET(matr, newaddr).ch_vect(5).fgUserCode = Info_NET(matr, oldaddr).ch_vect(5).fgUserCode
            ' Channel 5 covers assignments 176 to 206. By the end of this block half of the twelve
            ' channels are done, which is 186 of the 372 channel assignments.
            Info_NET(matr, newaddr).ch_vect(5).UserCode = Info_NET(matr, oldaddr).ch_vect(5).UserCode
            Info_NET(matr, newaddr).ch_vect(5).fgChPresent = Info_NET(matr, oldaddr).ch_vect(5).fgChPresent
            Info_NET(matr, newaddr).ch_vect(5).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(5).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(5).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(5).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(5).fgResolution = Info_NET(matr, oldaddr).ch_vect(5).fgResolution
            Info_NET(matr, newaddr).ch_vect(5).fgTh = Info_NET(matr, oldaddr).ch_vect(5).fgTh
            Info_NET(matr, newaddr).ch_vect(5).DwTh = Info_NET(matr, oldaddr).ch_vect(5).DwTh
            Info_NET(matr, newaddr).ch_vect(5).UpTh = Info_NET(matr, oldaddr).ch_vect(5).UpTh
            Info_NET(matr, newaddr).ch_vect(5).Meas = Info_NET(matr, oldaddr).ch_vect(5).Meas
            Info_NET(matr, newaddr).ch_vect(5).Qualif = Info_NET(matr, oldaddr).ch_vect(5).Qualif
            Info_NET(matr, newaddr).ch_vect(5).Alarm = Info_NET(matr, oldaddr).ch_vect(5).Alarm
            Info_NET(matr, newaddr).ch_vect(5).MaxTh = Info_NET(matr, oldaddr).ch_vect(5).MaxTh
            Info_NET(matr, newaddr).ch_vect(5).MinTh = Info_NET(matr, oldaddr).ch_vect(5).MinTh
            Info_NET(matr, newaddr).ch_vect(5).Increment = Info_NET(matr, oldaddr).ch_vect(5).Increment
            ' L_Al0 of channel 5 is assignment 191 (176 plus 15).
            Info_NET(matr, newaddr).ch_vect(5).L_Al0 = Info_NET(matr, oldaddr).ch_vect(5).L_Al0
            Info_NET(matr, newaddr).ch_vect(5).L_Al1 = Info_NET(matr, oldaddr).ch_vect(5).L_Al1
            Info_NET(matr, newaddr).ch_vect(5).L_Al2 = Info_NET(matr, oldaddr).ch_vect(5).L_Al2
            Info_NET(matr, newaddr).ch_vect(5).L_Al3 = Info_NET(matr, oldaddr).ch_vect(5).L_Al3
            Info_NET(matr, newaddr).ch_vect(5).L_Al4 = Info_NET(matr, oldaddr).ch_vect(5).L_Al4
            Info_NET(matr, newaddr).ch_vect(5).L_Al5 = Info_NET(matr, oldaddr).ch_vect(5).L_Al5
            Info_NET(matr, newaddr).ch_vect(5).L_Al6 = Info_NET(matr, oldaddr).ch_vect(5).L_Al6
            Info_NET(matr, newaddr).ch_vect(5).L_Al7 = Info_NET(matr, oldaddr).ch_vect(5).L_Al7
            Info_NET(matr, newaddr).ch_vect(5).H_Al0 = Info_NET(matr, oldaddr).ch_vect(5).H_Al0
            Info_NET(matr, newaddr).ch_vect(5).H_Al1 = Info_NET(matr, oldaddr).ch_vect(5).H_Al1
            Info_NET(matr, newaddr).ch_vect(5).H_Al2 = Info_NET(matr, oldaddr).ch_vect(5).H_Al2
            Info_NET(matr, newaddr).ch_vect(5).H_Al3 = Info_NET(matr, oldaddr).ch_vect(5).H_Al3
            Info_NET(matr, newaddr).ch_vect(5).H_Al4 = Info_NET(matr, oldaddr).ch_vect(5).H_Al4
            Info_NET(matr, newaddr).ch_vect(5).H_Al5 = Info_NET(matr, oldaddr).ch_vect(5).H_Al5
            Info_NET(matr, newaddr).ch_vect(5).H_Al6 = Info_NET(matr, oldaddr).ch_vect(5).H_Al6
            Info_NET(matr, newaddr).ch_vect(5).H_Al7 = Info_NET(matr, oldaddr).ch_vect(5).H_Al7
            ' Channel 6 follows the same pattern as channel 0.
            Info_NET(matr, newaddr).ch_vect(6).fgUserCode = Info_NET(matr, oldaddr).ch_vect(6).fgUserCode
            ' Channel 6 covers assignments 207 to 237. If the old slot's ch_vect holds only six
            ' entries, the line above throws after 206 assignments. The new slot then keeps its
            ' own channels 6 to 11 and tail members beside the copied header and channels 0 to 5.
            Info_NET(matr, newaddr).ch_vect(6).UserCode = Info_NET(matr, oldaddr).ch_vect(6).UserCode
            Info_NET(matr, newaddr).ch_vect(6).fgChPresent = Info_NET(matr, oldaddr).ch_vect(6).fgChPresent
            Info_NET(matr, newaddr).ch_vect(6).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(6).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(6).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(6).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(6).fgResolution = Info_NET(matr, oldaddr).ch_vect(6).fgResolution
            Info_NET(matr, newaddr).ch_vect(6).fgTh = Info_NET(matr, oldaddr).ch_vect(6).fgTh
            Info_NET(matr, newaddr).ch_vect(6).DwTh = Info_NET(matr, oldaddr).ch_vect(6).DwTh
            Info_NET(matr, newaddr).ch_vect(6).UpTh = Info_NET(matr, oldaddr).ch_vect(6).UpTh
            ' Meas of channel 6 is assignment 216 (207 plus 9). Its Qualif and Alarm follow as 217
            ' and 218.
            Info_NET(matr, newaddr).ch_vect(6).Meas = Info_NET(matr, oldaddr).ch_vect(6).Meas
            Info_NET(matr, newaddr).ch_vect(6).Qualif = Info_NET(matr, oldaddr).ch_vect(6).Qualif
            Info_NET(matr, newaddr).ch_vect(6).Alarm = Info_NET(matr, oldaddr).ch_vect(6).Alarm
            Info_NET(matr, newaddr).ch_vect(6).MaxTh = Info_NET(matr, oldaddr).ch_vect(6).MaxTh
            Info_NET(matr, newaddr).ch_vect(6).MinTh = Info_NET(matr, oldaddr).ch_vect(6).MinTh
            Info_NET(matr, newaddr).ch_vect(6).Increment = Info_NET(matr, oldaddr).ch_vect(6).Increment
            Info_NET(matr, newaddr).ch_vect(6).L_Al0 = Info_NET(matr, oldaddr).ch_vect(6).L_Al0
            Info_NET(matr, newaddr).ch_vect(6).L_Al1 = Info_NET(matr, oldaddr).ch_vect(6).L_Al1
            Info_NET(matr, newaddr).ch_vect(6).L_Al2 = Info_NET(matr, oldaddr).ch_vect(6).L_Al2
            Info_NET(matr, newaddr).ch_vect(6).L_Al3 = Info_NET(matr, oldaddr).ch_vect(6).L_Al3
            Info_NET(matr, newaddr).ch_vect(6).L_Al4 = Info_NET(matr, oldaddr).ch_vect(6).L_Al4
            Info_NET(matr, newaddr).ch_vect(6).L_Al5 = Info_NET(matr, oldaddr).ch_vect(6).L_Al5
            Info_NET(matr, newaddr).ch_vect(6).L_Al6 = Info_NET(matr, oldaddr).ch_vect(6).L_Al6
            Info_NET(matr, newaddr).ch_vect(6).L_Al7 = Info_NET(matr, oldaddr).ch_vect(6).L_Al7
            Info_NET(matr, newaddr).ch_vect(6).H_Al0 = Info_NET(matr, oldaddr).ch_vect(6).H_Al0
            Info_NET(matr, newaddr).ch_vect(6).H_Al1 = Info_NET(matr, oldaddr).ch_vect(6).H_Al1
            Info_NET(matr, newaddr).ch_vect(6).H_Al2 = Info_NET(matr, oldaddr).ch_vect(6).H_Al2
            Info_NET(matr, newaddr).ch_vect(6).H_Al3 = Info_NET(matr, oldaddr).ch_vect(6).H_Al3
            Info_NET(matr, newaddr).ch_vect(6).H_Al4 = Info_NET(matr, oldaddr).ch_vect(6).H_Al4
            Info_NET(matr, newaddr).ch_vect(6).H_Al5 = Info_NET(matr, oldaddr).ch_vect(6).H_Al5
            Info_NET(matr, newaddr).ch_vect(6).H_Al6 = Info_NET(matr, oldaddr).ch_vect(6).H_Al6
            Info_NET(matr, newaddr).ch_vect(6).H_Al7 = Info_NET(matr, oldaddr).ch_vect(6).H_Al7
            ' Channel 7 follows the same pattern as channel 0.
            Info_NET(matr, newaddr).ch_vect(7).fgUserCode = Info_NET(matr, oldaddr).ch_vect(7).fgUserCode
            ' Channel 7 covers assignments 238 to 268. The block is identical to channel 0 apart
            ' from the literal 7 on both sides of every line.
            Info_NET(matr, newaddr).ch_vect(7).UserCode = Info_NET(matr, oldaddr).ch_vect(7).UserCode
            Info_NET(matr, newaddr).ch_vect(7).fgChPresent = Info_NET(matr, oldaddr).ch_vect(7).fgChPresent
            Info_NET(matr, newaddr).ch_vect(7).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(7).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(7).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(7).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(7).fgResolution = Info_NET(matr, oldaddr).ch_vect(7).fgResolution
            Info_NET(matr, newaddr).ch_vect(7).fgTh = Info_NET(matr, oldaddr).ch_vect(7).fgTh
            Info_NET(matr, newaddr).ch_vect(7).DwTh = Info_NET(matr, oldaddr).ch_vect(7).DwTh
            Info_NET(matr, newaddr).ch_vect(7).UpTh = Info_NET(matr, oldaddr).ch_vect(7).UpTh
            ' Meas of channel 7 is assignment 247 (238 plus 9). The channel's reading, Qualif and
            ' Alarm are assignments 247 to 249.
            Info_NET(matr, newaddr).ch_vect(7).Meas = Info_NET(matr, oldaddr).ch_vect(7).Meas
            Info_NET(matr, newaddr).ch_vect(7).Qualif = Info_NET(matr, oldaddr).ch_vect(7).Qualif
            Info_NET(matr, newaddr).ch_vect(7).Alarm = Info_NET(matr, oldaddr).ch_vect(7).Alarm
            Info_NET(matr, newaddr).ch_vect(7).MaxTh = Info_NET(matr, oldaddr).ch_vect(7).MaxTh
            Info_NET(matr, newaddr).ch_vect(7).MinTh = Info_NET(matr, oldaddr).ch_vect(7).MinTh
            Info_NET(matr, newaddr).ch_vect(7).Increment = Info_NET(matr, oldaddr).ch_vect(7).Increment
            Info_NET(matr, newaddr).ch_vect(7).L_Al0 = Info_NET(matr, oldaddr).ch_vect(7).L_Al0
            Info_NET(matr, newaddr).ch_vect(7).L_Al1 = Info_NET(matr, oldaddr).ch_vect(7).L_Al1
            Info_NET(matr, newaddr).ch_vect(7).L_Al2 = Info_NET(matr, oldaddr).ch_vect(7).L_Al2
            Info_NET(matr, newaddr).ch_vect(7).L_Al3 = Info_NET(matr, oldaddr).ch_vect(7).L_Al3
            Info_NET(matr, newaddr).ch_vect(7).L_Al4 = Info_NET(matr, oldaddr).ch_vect(7).L_Al4
            Info_NET(matr, newaddr).ch_vect(7).L_Al5 = Info_NET(matr, oldaddr).ch_vect(7).L_Al5
            Info_NET(matr, newaddr).ch_vect(7).L_Al6 = Info_NET(matr, oldaddr).ch_vect(7).L_Al6
            Info_NET(matr, newaddr).ch_vect(7).L_Al7 = Info_NET(matr, oldaddr).ch_vect(7).L_Al7
            Info_NET(matr, newaddr).ch_vect(7).H_Al0 = Info_NET(matr, oldaddr).ch_vect(7).H_Al0
            Info_NET(matr, newaddr).ch_vect(7).H_Al1 = Info_NET(matr, oldaddr).ch_vect(7).H_Al1
            Info_NET(matr, newaddr).ch_vect(7).H_Al2 = Info_NET(matr, oldaddr).ch_vect(7).H_Al2
            Info_NET(matr, newaddr).ch_vect(7).H_Al3 = Info_NET(matr, oldaddr).ch_vect(7).H_Al3
            Info_NET(matr, newaddr).ch_vect(7).H_Al4 = Info_NET(matr, oldaddr).ch_vect(7).H_Al4
            Info_NET(matr, newaddr).ch_vect(7).H_Al5 = Info_NET(matr, oldaddr).ch_vect(7).H_Al5
            Info_NET(matr, newaddr).ch_vect(7).H_Al6 = Info_NET(matr, oldaddr).ch_vect(7).H_Al6
            Info_NET(matr, newaddr).ch_vect(7).H_Al7 = Info_NET(matr, oldaddr).ch_vect(7).H_Al7
            ' Channel 8 follows the same pattern as channel 0.
            Info_NET(matr, newaddr).ch_vect(8).fgUserCode = Info_NET(matr, oldaddr).ch_vect(8).fgUserCode
            ' Channel 8 covers assignments 269 to 299. Because the index is a literal in every
            ' line, the channel count of twelve is fixed here and does not follow the length of
            ' ch_vect on either slot.
            Info_NET(matr, newaddr).ch_vect(8).UserCode = Info_NET(matr, oldaddr).ch_vect(8).UserCode
            Info_NET(matr, newaddr).ch_vect(8).fgChPresent = Info_NET(matr, oldaddr).ch_vect(8).fgChPresent
            Info_NET(matr, newaddr).ch_vect(8).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(8).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(8).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(8).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(8).fgResolution = Info_NET(matr, oldaddr).ch_vect(8).fgResolution
            Info_NET(matr, newaddr).ch_vect(8).fgTh = Info_NET(matr, oldaddr).ch_vect(8).fgTh
            Info_NET(matr, newaddr).ch_vect(8).DwTh = Info_NET(matr, oldaddr).ch_vect(8).DwTh
            Info_NET(matr, newaddr).ch_vect(8).UpTh = Info_NET(matr, oldaddr).ch_vect(8).UpTh
            ' In channel 8, DwTh, UpTh, MaxTh and MinTh are assignments 276, 277, 281 and 282.
            Info_NET(matr, newaddr).ch_vect(8).Meas = Info_NET(matr, oldaddr).ch_vect(8).Meas
            Info_NET(matr, newaddr).ch_vect(8).Qualif = Info_NET(matr, oldaddr).ch_vect(8).Qualif
            Info_NET(matr, newaddr).ch_vect(8).Alarm = Info_NET(matr, oldaddr).ch_vect(8).Alarm
            Info_NET(matr, newaddr).ch_vect(8).MaxTh = Info_NET(matr, oldaddr).ch_vect(8).MaxTh
            Info_NET(matr, newaddr).ch_vect(8).MinTh = Info_NET(matr, oldaddr).ch_vect(8).MinTh
            Info_NET(matr, newaddr).ch_vect(8).Increment = Info_NET(matr, oldaddr).ch_vect(8).Increment
            Info_NET(matr, newaddr).ch_vect(8).L_Al0 = Info_NET(matr, oldaddr).ch_vect(8).L_Al0
            Info_NET(matr, newaddr).ch_vect(8).L_Al1 = Info_NET(matr, oldaddr).ch_vect(8).L_Al1
            Info_NET(matr, newaddr).ch_vect(8).L_Al2 = Info_NET(matr, oldaddr).ch_vect(8).L_Al2
            Info_NET(matr, newaddr).ch_vect(8).L_Al3 = Info_NET(matr, oldaddr).ch_vect(8).L_Al3
            Info_NET(matr, newaddr).ch_vect(8).L_Al4 = Info_NET(matr, oldaddr).ch_vect(8).L_Al4
            Info_NET(matr, newaddr).ch_vect(8).L_Al5 = Info_NET(matr, oldaddr).ch_vect(8).L_Al5
            Info_NET(matr, newaddr).ch_vect(8).L_Al6 = Info_NET(matr, oldaddr).ch_vect(8).L_Al6
            Info_NET(matr, newaddr).ch_vect(8).L_Al7 = Info_NET(matr, oldaddr).ch_vect(8).L_Al7
            Info_NET(matr, newaddr).ch_vect(8).H_Al0 = Info_NET(matr, oldaddr).ch_vect(8).H_Al0
            Info_NET(matr, newaddr).ch_vect(8).H_Al1 = Info_NET(matr, oldaddr).ch_vect(8).H_Al1
            Info_NET(matr, newaddr).ch_vect(8).H_Al2 = Info_NET(matr, oldaddr).ch_vect(8).H_Al2
            Info_NET(matr, newaddr).ch_vect(8).H_Al3 = Info_NET(matr, oldaddr).ch_vect(8).H_Al3
            Info_NET(matr, newaddr).ch_vect(8).H_Al4 = Info_NET(matr, oldaddr).ch_vect(8).H_Al4
            Info_NET(matr, newaddr).ch_vect(8).H_Al5 = Info_NET(matr, oldaddr).ch_vect(8).H_Al5
            Info_NET(matr, newaddr).ch_vect(8).H_Al6 = Info_NET(matr, oldaddr).ch_vect(8).H_Al6
            Info_NET(matr, newaddr).ch_vect(8).H_Al7 = Info_NET(matr, oldaddr).ch_vect(8).H_Al7
            ' Channel 9 follows the same pattern as channel 0.
            Info_NET(matr, newaddr).ch_vect(9).fgUserCode = Info_NET(matr, oldaddr).ch_vect(9).fgUserCode
            ' Channel 9 covers assignments 300 to 330. After this block, 330 of the 434
            ' assignments are done.
            Info_NET(matr, newaddr).ch_vect(9).UserCode = Info_NET(matr, oldaddr).ch_vect(9).UserCode
            Info_NET(matr, newaddr).ch_vect(9).fgChPresent = Info_NET(matr, oldaddr).ch_vect(9).fgChPresent
            Info_NET(matr, newaddr).ch_vect(9).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(9).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(9).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(9).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(9).fgResolution = Info_NET(matr, oldaddr).ch_vect(9).fgResolution
            Info_NET(matr, newaddr).ch_vect(9).fgTh = Info_NET(matr, oldaddr).ch_vect(9).fgTh
            Info_NET(matr, newaddr).ch_vect(9).DwTh = Info_NET(matr, oldaddr).ch_vect(9).DwTh
            Info_NET(matr, newaddr).ch_vect(9).UpTh = Info_NET(matr, oldaddr).ch_vect(9).UpTh
            Info_NET(matr, newaddr).ch_vect(9).Meas = Info_NET(matr, oldaddr).ch_vect(9).Meas
            Info_NET(matr, newaddr).ch_vect(9).Qualif = Info_NET(matr, oldaddr).ch_vect(9).Qualif
            Info_NET(matr, newaddr).ch_vect(9).Alarm = Info_NET(matr, oldaddr).ch_vect(9).Alarm
            Info_NET(matr, newaddr).ch_vect(9).MaxTh = Info_NET(matr, oldaddr).ch_vect(9).MaxTh
            Info_NET(matr, newaddr).ch_vect(9).MinTh = Info_NET(matr, oldaddr).ch_vect(9).MinTh
            Info_NET(matr, newaddr).ch_vect(9).Increment = Info_NET(matr, oldaddr).ch_vect(9).Increment
            ' L_Al0 of channel 9 is assignment 315. Its L_Al run spans 315 to 322 and its H_Al run
            ' spans 323 to 330.
            Info_NET(matr, newaddr).ch_vect(9).L_Al0 = Info_NET(matr, oldaddr).ch_vect(9).L_Al0
            Info_NET(matr, newaddr).ch_vect(9).L_Al1 = Info_NET(matr, oldaddr).ch_vect(9).L_Al1
            Info_NET(matr, newaddr).ch_vect(9).L_Al2 = Info_NET(matr, oldaddr).ch_vect(9).L_Al2
            Info_NET(matr, newaddr).ch_vect(9).L_Al3 = Info_NET(matr, oldaddr).ch_vect(9).L_Al3
            Info_NET(matr, newaddr).ch_vect(9).L_Al4 = Info_NET(matr, oldaddr).ch_vect(9).L_Al4
            Info_NET(matr, newaddr).ch_vect(9).L_Al5 = Info_NET(matr, oldaddr).ch_vect(9).L_Al5
            Info_NET(matr, newaddr).ch_vect(9).L_Al6 = Info_NET(matr, oldaddr).ch_vect(9).L_Al6
            Info_NET(matr, newaddr).ch_vect(9).L_Al7 = Info_NET(matr, oldaddr).ch_vect(9).L_Al7
            Info_NET(matr, newaddr).ch_vect(9).H_Al0 = Info_NET(matr, oldaddr).ch_vect(9).H_Al0
            Info_NET(matr, newaddr).ch_vect(9).H_Al1 = Info_NET(matr, oldaddr).ch_vect(9).H_Al1
            Info_NET(matr, newaddr).ch_vect(9).H_Al2 = Info_NET(matr, oldaddr).ch_vect(9).H_Al2
            Info_NET(matr, newaddr).ch_vect(9).H_Al3 = Info_NET(matr, oldaddr).ch_vect(9).H_Al3
            Info_NET(matr, newaddr).ch_vect(9).H_Al4 = Info_NET(matr, oldaddr).ch_vect(9).H_Al4
            Info_NET(matr, newaddr).ch_vect(9).H_Al5 = Info_NET(matr, oldaddr).ch_vect(9).H_Al5
            Info_NET(matr, newaddr).ch_vect(9).H_Al6 = Info_NET(matr, oldaddr).ch_vect(9).H_Al6
            Info_NET(matr, newaddr).ch_vect(9).H_Al7 = Info_NET(matr, oldaddr).ch_vect(9).H_Al7
            ' Channel 10 follows the same pattern as channel 0.
            Info_NET(matr, newaddr).ch_vect(10).fgUserCode = Info_NET(matr, oldaddr).ch_vect(10).fgUserCode
            ' Channel 10 covers assignments 331 to 361 and is the last block before channel 11.
            Info_NET(matr, newaddr).ch_vect(10).UserCode = Info_NET(matr, oldaddr).ch_vect(10).UserCode
            Info_NET(matr, newaddr).ch_vect(10).fgChPresent = Info_NET(matr, oldaddr).ch_vect(10).fgChPresent
            Info_NET(matr, newaddr).ch_vect(10).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(10).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(10).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(10).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(10).fgResolution = Info_NET(matr, oldaddr).ch_vect(10).fgResolution
            Info_NET(matr, newaddr).ch_vect(10).fgTh = Info_NET(matr, oldaddr).ch_vect(10).fgTh
            Info_NET(matr, newaddr).ch_vect(10).DwTh = Info_NET(matr, oldaddr).ch_vect(10).DwTh
            Info_NET(matr, newaddr).ch_vect(10).UpTh = Info_NET(matr, oldaddr).ch_vect(10).UpTh
            Info_NET(matr, newaddr).ch_vect(10).Meas = Info_NET(matr, oldaddr).ch_vect(10).Meas
            Info_NET(matr, newaddr).ch_vect(10).Qualif = Info_NET(matr, oldaddr).ch_vect(10).Qualif
            Info_NET(matr, newaddr).ch_vect(10).Alarm = Info_NET(matr, oldaddr).ch_vect(10).Alarm
            Info_NET(matr, newaddr).ch_vect(10).MaxTh = Info_NET(matr, oldaddr).ch_vect(10).MaxTh
            Info_NET(matr, newaddr).ch_vect(10).MinTh = Info_NET(matr, oldaddr).ch_vect(10).MinTh
            Info_NET(matr, newaddr).ch_vect(10).Increment = Info_NET(matr, oldaddr).ch_vect(10).Increment
            Info_NET(matr, newaddr).ch_vect(10).L_Al0 = Info_NET(matr, oldaddr).ch_vect(10).L_Al0
            Info_NET(matr, newaddr).ch_vect(10).L_Al1 = Info_NET(matr, oldaddr).ch_vect(10).L_Al1
            Info_NET(matr, newaddr).ch_vect(10).L_Al2 = Info_NET(matr, oldaddr).ch_vect(10).L_Al2
            Info_NET(matr, newaddr).ch_vect(10).L_Al3 = Info_NET(matr, oldaddr).ch_vect(10).L_Al3
            Info_NET(matr, newaddr).ch_vect(10).L_Al4 = Info_NET(matr, oldaddr).ch_vect(10).L_Al4
            Info_NET(matr, newaddr).ch_vect(10).L_Al5 = Info_NET(matr, oldaddr).ch_vect(10).L_Al5
            Info_NET(matr, newaddr).ch_vect(10).L_Al6 = Info_NET(matr, oldaddr).ch_vect(10).L_Al6
            Info_NET(matr, newaddr).ch_vect(10).L_Al7 = Info_NET(matr, oldaddr).ch_vect(10).L_Al7
            Info_NET(matr, newaddr).ch_vect(10).H_Al0 = Info_NET(matr, oldaddr).ch_vect(10).H_Al0
            Info_NET(matr, newaddr).ch_vect(10).H_Al1 = Info_NET(matr, oldaddr).ch_vect(10).H_Al1
            Info_NET(matr, newaddr).ch_vect(10).H_Al2 = Info_NET(matr, oldaddr).ch_vect(10).H_Al2
            Info_NET(matr, newaddr).ch_vect(10).H_Al3 = Info_NET(matr, oldaddr).ch_vect(10).H_Al3
            Info_NET(matr, newaddr).ch_vect(10).H_Al4 = Info_NET(matr, oldaddr).ch_vect(10).H_Al4
            Info_NET(matr, newaddr).ch_vect(10).H_Al5 = Info_NET(matr, oldaddr).ch_vect(10).H_Al5
            Info_NET(matr, newaddr).ch_vect(10).H_Al6 = Info_NET(matr, oldaddr).ch_vect(10).H_Al6
            Info_NET(matr, newaddr).ch_vect(10).H_Al7 = Info_NET(matr, oldaddr).ch_vect(10).H_Al7
            ' Channel 11 is the highest channel index read or written. That is why ch_vect on both
            ' slots must reach index 11 for the copy to complete.
            Info_NET(matr, newaddr).ch_vect(11).fgUserCode = Info_NET(matr, oldaddr).ch_vect(11).fgUserCode
            ' Channel 11 covers assignments 362 to 392. Its H_Al7 at the end of the block is
            ' assignment 392, and the tail starts at 393.
            Info_NET(matr, newaddr).ch_vect(11).UserCode = Info_NET(matr, oldaddr).ch_vect(11).UserCode
            Info_NET(matr, newaddr).ch_vect(11).fgChPresent = Info_NET(matr, oldaddr).ch_vect(11).fgChPresent
            Info_NET(matr, newaddr).ch_vect(11).fgTipoMeas = Info_NET(matr, oldaddr).ch_vect(11).fgTipoMeas
            Info_NET(matr, newaddr).ch_vect(11).fgUnitMeas = Info_NET(matr, oldaddr).ch_vect(11).fgUnitMeas
            Info_NET(matr, newaddr).ch_vect(11).fgResolution = Info_NET(matr, oldaddr).ch_vect(11).fgResolution
            Info_NET(matr, newaddr).ch_vect(11).fgTh = Info_NET(matr, oldaddr).ch_vect(11).fgTh
            Info_NET(matr, newaddr).ch_vect(11).DwTh = Info_NET(matr, oldaddr).ch_vect(11).DwTh
            Info_NET(matr, newaddr).ch_vect(11).UpTh = Info_NET(matr, oldaddr).ch_vect(11).UpTh
            ' Meas of channel 11 is assignment 371 (362 plus 9), the last channel reading copied.
            Info_NET(matr, newaddr).ch_vect(11).Meas = Info_NET(matr, oldaddr).ch_vect(11).Meas
            Info_NET(matr, newaddr).ch_vect(11).Qualif = Info_NET(matr, oldaddr).ch_vect(11).Qualif
            Info_NET(matr, newaddr).ch_vect(11).Alarm = Info_NET(matr, oldaddr).ch_vect(11).Alarm
            Info_NET(matr, newaddr).ch_vect(11).MaxTh = Info_NET(matr, oldaddr).ch_vect(11).MaxTh
            Info_NET(matr, newaddr).ch_vect(11).MinTh = Info_NET(matr, oldaddr).ch_vect(11).MinTh
            Info_NET(matr, newaddr).ch_vect(11).Increment = Info_NET(matr, oldaddr).ch_vect(11).Increment
            Info_NET(matr, newaddr).ch_vect(11).L_Al0 = Info_NET(matr, oldaddr).ch_vect(11).L_Al0
            Info_NET(matr, newaddr).ch_vect(11).L_Al1 = Info_NET(matr, oldaddr).ch_vect(11).L_Al1
            Info_NET(matr, newaddr).ch_vect(11).L_Al2 = Info_NET(matr, oldaddr).ch_vect(11).L_Al2
            Info_NET(matr, newaddr).ch_vect(11).L_Al3 = Info_NET(matr, oldaddr).ch_vect(11).L_Al3
            Info_NET(matr, newaddr).ch_vect(11).L_Al4 = Info_NET(matr, oldaddr).ch_vect(11).L_Al4
            Info_NET(matr, newaddr).ch_vect(11).L_Al5 = Info_NET(matr, oldaddr).ch_vect(11).L_Al5
            Info_NET(matr, newaddr).ch_vect(11).L_Al6 = Info_NET(matr, oldaddr).ch_vect(11).L_Al6
            Info_NET(matr, newaddr).ch_vect(11).L_Al7 = Info_NET(matr, oldaddr).ch_vect(11).L_Al7
            Info_NET(matr, newaddr).ch_vect(11).H_Al0 = Info_NET(matr, oldaddr).ch_vect(11).H_Al0
            Info_NET(matr, newaddr).ch_vect(11).H_Al1 = Info_NET(matr, oldaddr).ch_vect(11).H_Al1
            Info_NET(matr, newaddr).ch_vect(11).H_Al2 = Info_NET(matr, oldaddr).ch_vect(11).H_Al2
            Info_NET(matr, newaddr).ch_vect(11).H_Al3 = Info_NET(matr, oldaddr).ch_vect(11).H_Al3
            Info_NET(matr, newaddr).ch_vect(11).H_Al4 = Info_NET(matr, oldaddr).ch_vect(11).H_Al4
            Info_NET(matr, newaddr).ch_vect(11).H_Al5 = Info_NET(matr, oldaddr).ch_vect(11).H_Al5
            Info_NET(matr, newaddr).ch_vect(11).H_Al6 = Info_NET(matr, oldaddr).ch_vect(11).H_Al6
            ' This is assignment 392, the last channel assignment. Once it runs, all 372 channel
            ' assignments (12 times 31) are done.
            Info_NET(matr, newaddr).ch_vect(11).H_Al7 = Info_NET(matr, oldaddr).ch_vect(11).H_Al7
            ' These record fields are only reached after all twelve channels have been copied. A
            ' failure in any channel therefore leaves every field from here down at its previous
            ' value in the new slot.
            Info_NET(matr, newaddr).Meas_Time = Info_NET(matr, oldaddr).Meas_Time
            ' Meas_Time was assignment 393, and LogMode is 394. The 20 header, 372 channel and 42
            ' tail assignments make up the 434 in all.
            Info_NET(matr, newaddr).LogMode = Info_NET(matr, oldaddr).LogMode
            ' This routine only moves LogStatus and LogMode. It reads neither to decide anything,
            ' so the new slot takes them exactly as the old slot held them.
            Info_NET(matr, newaddr).LogStatus = Info_NET(matr, oldaddr).LogStatus
            ' Layout and Size are copied as plain values. The channel copy above ran twelve blocks
            ' whatever they hold, and nothing here compares them with it.
            Info_NET(matr, newaddr).Layout = Info_NET(matr, oldaddr).Layout
            Info_NET(matr, newaddr).Size = Info_NET(matr, oldaddr).Size
            ' Last_RF_Packet, Time_Elapsed, Rx_PWR and Battery_Lev are copied as they stand. The
            ' new slot shows the old slot's last values for them, not values of its own.
            Info_NET(matr, newaddr).Last_RF_Packet = Info_NET(matr, oldaddr).Last_RF_Packet
            ' Time_Elapsed, assignment 399, is neither advanced nor reset, so the new slot starts
            ' from the old slot's value.
            Info_NET(matr, newaddr).Time_Elapsed = Info_NET(matr, oldaddr).Time_Elapsed
            Info_NET(matr, newaddr).Rx_PWR = Info_NET(matr, oldaddr).Rx_PWR
            ' Multi_Hop, assignment 401, is copied unchanged like its neighbours in this group.
            Info_NET(matr, newaddr).Multi_Hop = Info_NET(matr, oldaddr).Multi_Hop
            Info_NET(matr, newaddr).Battery_Lev = Info_NET(matr, oldaddr).Battery_Lev
            ' per_MAC (assignment 403) and MacAddress (414) are separate members on different
            ' lines. An edit to one of them does not cover the other.
            Info_NET(matr, newaddr).per_MAC = Info_NET(matr, oldaddr).per_MAC
            Info_NET(matr, newaddr).RFTimeProblem = Info_NET(matr, oldaddr).RFTimeProblem
            ' RFTimeProblem, RE_Interference and Sign_Level, assignments 404 to 406, are taken as
            ' stored. None is recomputed from the copied RF fields.
            Info_NET(matr, newaddr).RE_Interference = Info_NET(matr, oldaddr).RE_Interference
            Info_NET(matr, newaddr).Sign_Level = Info_NET(matr, oldaddr).Sign_Level
            ' Device_Off, assignment 407, is carried over, so the new slot shows the same
            ' Device_Off as the old one right after the copy.
            Info_NET(matr, newaddr).Device_Off = Info_NET(matr, oldaddr).Device_Off
            ' RF_Alarm and Meas_Alarm are carried over with the rest, so the new slot holds the
            ' same alarm fields the old slot held.
            Info_NET(matr, newaddr).RF_Alarm = Info_NET(matr, oldaddr).RF_Alarm
            ' Meas_Alarm on the record is separate from the per-channel Alarm members copied in
            ' the blocks. Both come from the old slot, and nothing checks that they agree.
            Info_NET(matr, newaddr).Meas_Alarm = Info_NET(matr, oldaddr).Meas_Alarm
            ' ActiveBuzzer, assignment 410, is copied with the alarm members. The routine does not
            ' act on it; it only moves the value.
            Info_NET(matr, newaddr).ActiveBuzzer = Info_NET(matr, oldaddr).ActiveBuzzer
            ' CalFactDate, CalUserDate and TypeCal are three independent assignments, 411 to 413.
            ' The dates keep the old slot's values and are not refreshed.
            Info_NET(matr, newaddr).CalFactDate = Info_NET(matr, oldaddr).CalFactDate
            Info_NET(matr, newaddr).CalUserDate = Info_NET(matr, oldaddr).CalUserDate
            Info_NET(matr, newaddr).TypeCal = Info_NET(matr, oldaddr).TypeCal
            ' MacAddress is copied like any other field. After the copy, two slots hold the same
            ' MacAddress until one of them is changed.
            Info_NET(matr, newaddr).MacAddress = Info_NET(matr, oldaddr).MacAddress
            ' ErrStatus is carried over, so the new slot starts with the old slot's ErrStatus
            ' rather than a cleared value.
            Info_NET(matr, newaddr).ErrStatus = Info_NET(matr, oldaddr).ErrStatus
            ' nMeasure, assignment 416, is copied as a stored value and is not recounted from the
            ' twelve channel blocks above.
            Info_NET(matr, newaddr).nMeasure = Info_NET(matr, oldaddr).nMeasure
            ' deviceInit is copied like the rest. Nothing here resets it, so the new slot reports
            ' the old slot's deviceInit.
            Info_NET(matr, newaddr).deviceInit = Info_NET(matr, oldaddr).deviceInit
            ' The three Anemo members and PluvioBucket (assignments 418 to 421) are copied
            ' whatever InstrType or InstrModel hold. There is no branch on any field, so every
            ' successful call copies all of them.
            Info_NET(matr, newaddr).AnemoPosition = Info_NET(matr, oldaddr).AnemoPosition
            Info_NET(matr, newaddr).AnemoAvgCalc = Info_NET(matr, oldaddr).AnemoAvgCalc
            Info_NET(matr, newaddr).AnemoWrapAround = Info_NET(matr, oldaddr).AnemoWrapAround
            Info_NET(matr, newaddr).PluvioBucket = Info_NET(matr, oldaddr).PluvioBucket
            ' Power, BatteryPresence, BatteryPercentage and BatteryLife, assignments 422 to 425,
            ' are copied with no range check on any of them. They sit apart from Battery_Lev,
            ' which was copied in the group above.
            Info_NET(matr, newaddr).Power = Info_NET(matr, oldaddr).Power
            Info_NET(matr, newaddr).BatteryPresence = Info_NET(matr, oldaddr).BatteryPresence
            Info_NET(matr, newaddr).BatteryPercentage = Info_NET(matr, oldaddr).BatteryPercentage
            Info_NET(matr, newaddr).BatteryLife = Info_NET(matr, oldaddr).BatteryLife
            ' memberModbus is assignment 426, the last before the RF_Al run.
            Info_NET(matr, newaddr).memberModbus = Info_NET(matr, oldaddr).memberModbus
            ' RF_Al0 to RF_Al7 are the last assignments. Once RF_Al7 is written, every field
            ' listed in this routine has been copied.
            Info_NET(matr, newaddr).RF_Al0 = Info_NET(matr, oldaddr).RF_Al0
            ' RF_Al0 to RF_Al7 are eight members addressed by name, written one per line like the
            ' L_Al and H_Al runs in the channel blocks. They occupy assignments 427 to 434.
            Info_NET(matr, newaddr).RF_Al1 = Info_NET(matr, oldaddr).RF_Al1
            Info_NET(matr, newaddr).RF_Al2 = Info_NET(matr, oldaddr).RF_Al2
            Info_NET(matr, newaddr).RF_Al3 = Info_NET(matr, oldaddr).RF_Al3
            Info_NET(matr, newaddr).RF_Al4 = Info_NET(matr, oldaddr).RF_Al4
            ' RF_Al5 is assignment 432. Two more lines remain before the Try block ends and the
            ' function reaches Return True.
            Info_NET(matr, newaddr).RF_Al5 = Info_NET(matr, oldaddr).RF_Al5
            Info_NET(matr, newaddr).RF_Al6 = Info_NET(matr, oldaddr).RF_Al6
            Info_NET(matr, newaddr).RF_Al7 = Info_NET(matr, oldaddr).RF_Al7


        Catch ex As Exception
            ' The exception object is not kept, so the caller cannot learn the cause or the field
            ' where the copy stopped. The new slot may be partly overwritten when this returns.
            Return False
        End Try
        ' Reached only when all 434 assignments ran without an exception.
        Return True
    End Function

#End Region
End Class
