Imports System.Windows.Forms
Imports SydeDor.ELROREX_Drucker

''' <summary>
''' Timetable import (addTimeTableData) with the stop picker for an unknown simulator stop.
''' </summary>
Public Class TimetableTests
    Private Shared ReadOnly cp1250 As Text.Encoding = Text.Encoding.GetEncoding(1250)

    ''' <summary>
    ''' Builds an enterprise with three stations in Stadt, destination 101 and circulation 1/01
    ''' whose way visits all three stations in order, each with difference 0.
    ''' </summary>
    Private Function company() As Enterprise
        Dim ent As New Enterprise()
        ent.shortname = "TVB"
        ent.stations.Add(New Station("Stadt", "Hbf", True, 1, ent))
        ent.stations.Add(New Station("Stadt", "Markt", False, 1, ent))
        ent.stations.Add(New Station("Stadt", "Rathaus", False, 2, ent))
        ent.destinations.Add(New Destination(101, "Rathaus", "Rathaus", "", "", False, ent))
        Dim way As New List(Of linestation)
        For Each stat As Station In ent.stations
            way.Add(New linestation(stat, 0, "", Nothing))
        Next
        ' The destination is looked up by ID, so it must be added before the circulation.
        ent.circulations.Add(New Circulation("1", "01", way, False, ent.getDestinationByID(101), Nothing, 0, "", ent))
        Return ent
    End Function

    ''' <summary>
    ''' Answers the stop picker like a user: picks the list entry and clicks OK.
    ''' </summary>
    Private Function answerPicker(ByVal entry As String) As Timer
        ' A Forms timer ticks on the message loop, so it can act while the picker runs modally;
        ' the caller disposes it through Using.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If TypeOf f Is Haltestellenauswahl Then
                                       ' Stopping before the click keeps a later tick from
                                       ' handling the same dialog twice.
                                       t.Stop()
                                       ' Find searches nested controls; indexing 0 throws if the
                                       ' control is absent.
                                       Dim lb As ListBox = f.Controls.Find("lb_stations", True)(0)
                                       lb.SelectedItem = entry
                                       CType(f.Controls.Find("cmd_ok", True)(0), Button).PerformClick()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub TimetableFolderSetsTimesAndBuildsDuties()
        Dim dir As String = tempDir()
        ' Stadt Hbf and Stadt Markt match company stations by name; Dvořákova matches none, so the
        ' import opens the picker and Rathaus receives it as its internal name.
        IO.File.WriteAllText(IO.Path.Combine(dir, "Busstops.cfg"), String.Join(vbCrLf, {"[busstop]", "Stadt Hbf", "x", "1", "", "[busstop]", "Stadt Markt", "x", "2", "", "[busstop]", "Dvořákova", "x", "3", ""}), cp1250)
        IO.File.WriteAllText(IO.Path.Combine(dir, "Linie1.ttp"), String.Join(vbCrLf, {"[trip]", "L1 Hin", "1", "1E", "", "[station]", "a", "b", "Stadt Hbf", "", "[station_typ2]", "2", "", "[station_typ2]", "3", "", "[profile]", "Standard", "7.5", "", "[profile_man_arr_time]", "1", "2.5", ""}), cp1250)
        ' Trip starts are minutes after midnight: 360.5 gives 06:00:30 and 420 gives 07:00; duty
        ' IDs join file name and tour number, as in Tours-3.
        IO.File.WriteAllText(IO.Path.Combine(dir, "Tours.ttl"), String.Join(vbCrLf, {"[userallowed]", "", "[newtour]", "3", "", "[addtrip]", "L1 Hin", "x", "360.5", "", "[addtrip]", "L1 Hin", "x", "420", "", "[newtour]", "4", "", "[addtrip]", "L1 Hin", "x", "480", ""}), cp1250)
        IO.File.WriteAllText(IO.Path.Combine(dir, "Nicht.ttl"), String.Join(vbCrLf, {"[newtour]", "1", "", "[addtrip]", "L1 Hin", "x", "500", ""}), cp1250)
        Dim ent As Enterprise = company()
        Using answerPicker("Stadt - Rathaus")
            Assert.True(ent.addTimeTableData(dir, False))
        End Using

        Assert.Equal("Dvořákova", ent.getStationByCityAndStationName("Stadt", "Rathaus").omsiinternal)
        Dim circ As Circulation = ent.getCircByLineAndCirc("1", "01")
        Assert.Equal({"L1 Hin"}, circ.ttpName.ToArray)
        Assert.Equal("1E", circ.visibleline)
        Assert.Equal({0, 2.5, 7.5}, circ.way.Select(Function(l) l.difference).ToArray)
        Assert.Equal({"Tours-3", "Tours-4"}, ent.getDutys.ToArray)
        Dim tour As DutyShip = ent.getDutyById("Tours-3")
        Assert.Equal({Date.Today.AddMinutes(360.5), Date.Today.AddHours(7)}, tour.dutys.Select(Function(d) d.depart).ToArray)
        Assert.Same(circ, tour.dutys(0).circ)
        Assert.Same(tour, tour.dutys(0).ds)
    End Sub

    <Fact>
    Public Sub MissingCfgImportsNothing()
        ' A random, nonexistent folder has no Busstops.cfg, so the import returns False.
        Assert.False(company().addTimeTableData(IO.Path.Combine(IO.Path.GetTempPath, IO.Path.GetRandomFileName), False))
    End Sub
End Class
