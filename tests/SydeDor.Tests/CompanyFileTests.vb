Imports SydeDor.ELROREX_Drucker

''' <summary>
''' Company data: the .ent file, the old folder and zip formats, depot import, client mode, fares.
''' </summary>
Public Class CompanyFileTests
    ''' <summary>
    ''' Builds two stops in zones 1 and 2 and one route 5/01 whose shown line is "5E". It adds a
    ''' duty with a single trip and two ticket types.
    ''' </summary>
    Private Function sample() As Enterprise
        Dim ent As New Enterprise()
        ent.shortname = "TVB"
        ent.longname = "Testverkehrsbetriebe"
        ent.stations.Add(New Station("Stadt", "Markt", True, 1, ent))
        ent.stations.Add(New Station("Stadt", "Bahnhof", False, 2, ent))
        ent.destinations.Add(New Destination(101, "Bahnhof", "Bahnhof", "", "", False, ent))
        Dim way As New List(Of linestation)
        way.Add(New linestation(ent.stations(0), 0, "A", Nothing))
        ' The spacing 7.5 has a fraction, so a read-back test can tell whether it is kept as a
        ' decimal.
        way.Add(New linestation(ent.stations(1), 7.5, "", Nothing))
        ent.circulations.Add(New Circulation("5", "01", way, False, ent.getDestinationByID(101), Nothing, 0, "5E", ent))
        ent.dutyShips.Add(New DutyShip("D1", New List(Of Duty)({New Duty(ent.circulations(0), New Date(2026, 1, 1, 8, 0, 0), Nothing)}), ent))
        ent.ticketName = New List(Of String)({"Einzel", "Tag"})
        ent.generatePaymentSteps()
        ' The fare step and the price are set after generatePaymentSteps. This gives zone 1 to
        ' zone 2 the step 2 and gives the Einzel ticket a price of 250 for that step.
        ent.getPaymentStepByStartAndStop(1, 2).paymentstep = 2
        ent.getTicketCostByTicketNameAndPaymentStep("Einzel", 2).cost = 250
        Return ent
    End Function

    <Fact>
    Public Sub EntFileReadsBackAsSaved()
        Dim file As String = IO.Path.Combine(tempDir(), "TVB.ent")
        Dim src As Enterprise = sample()
        ' Route 5/02 is followed by route 5/01; duty D2 has no trips yet; a price has a fraction.
        src.circulations.Add(New Circulation("5", "02", New List(Of linestation), False, src.getDestinationByID(101), src.circulations(0), 0, "", src))
        src.dutyShips.Add(New DutyShip("D2", New List(Of Duty), src))
        src.getTicketCostByTicketNameAndPaymentStep("Tag", 2).cost = 320.5
        src.save(file)
        Dim ent As New Enterprise(file)
        Assert.Equal("TVB", ent.shortname)
        Assert.Equal("Testverkehrsbetriebe", ent.longname)
        Dim circ As Circulation = ent.getCircByLineAndCirc("5", "01")
        ' The internal stop name is the city and the station name joined by a space.
        Assert.Equal({"Stadt Markt", "Stadt Bahnhof"}, circ.way.Select(Function(l) l.station.omsiinternal).ToArray)
        Assert.Equal(7.5, circ.way(1).difference)
        Assert.Equal("A", circ.way(0).busstieg)
        Assert.Equal("Bahnhof", circ.destination.destination_intern)
        ' Assert.Same checks that the follow-on link points at the loaded route object itself.
        Assert.Same(circ, ent.getCircByLineAndCirc("5", "02").nextCirc)
        Assert.True(ent.stations(0).mainstation)
        Assert.Equal(2, ent.getPaymentStepByStartAndStop(1, 2).paymentstep)
        Assert.Equal(250, ent.getTicketCostByTicketNameAndPaymentStep("Einzel", 2).cost)
        Assert.Equal(320.5, ent.getTicketCostByTicketNameAndPaymentStep("Tag", 2).cost)
        Assert.Equal(New Date(2026, 1, 1, 8, 0, 0), ent.getDutyById("D1").dutys(0).depart)
        Assert.Empty(ent.getDutyById("D2").dutys)
        ' A run read from its own text without a company keeps its shown line.
        Assert.Equal("5E", New Circulation(circ.ToString, circ.destination, ent.stations).visibleline)
        Dim again As String = IO.Path.Combine(tempDir(), "TVB.ent")
        ent.save(again)
        ' Saving what was read produces identical text. This shows the format survives a save,
        ' read and save round trip.
        Assert.Equal(IO.File.ReadAllText(file), IO.File.ReadAllText(again))
    End Sub

    <Fact>
    Public Sub FolderAndZippedCompaniesLoad()
        Dim src As Enterprise = sample()
        src.circulations(0).ttpName.Add("L5 Hin")
        Dim dir As String = tempDir()
        ' The old folder format uses one file per stop, destination, route and duty, named by its
        ' key. Separate data files hold the fare steps, ticket names, prices and company info
        ' (long name first, then short name).
        IO.File.WriteAllText(IO.Path.Combine(dir, "1.fphstat"), src.stations(0).ToString)
        IO.File.WriteAllText(IO.Path.Combine(dir, "2.fphstat"), src.stations(1).ToString)
        IO.File.WriteAllText(IO.Path.Combine(dir, "101.fphdest"), src.destinations(0).ToString)
        IO.File.WriteAllText(IO.Path.Combine(dir, "5.fphcirc"), src.circulations(0).ToString)
        IO.File.WriteAllText(IO.Path.Combine(dir, "D1.fphduty"), src.dutyShips(0).ToString)
        IO.File.WriteAllText(IO.Path.Combine(dir, "data.fphpms"), String.Join(vbCrLf, src.paymentSteps.Select(Function(p) p.ToString)))
        IO.File.WriteAllText(IO.Path.Combine(dir, "data.fphtik"), String.Join(vbCrLf, src.ticketName))
        IO.File.WriteAllText(IO.Path.Combine(dir, "data.fphcost"), String.Join(vbCrLf, src.ticketCosts.Select(Function(c) c.ToString)))
        IO.File.WriteAllText(IO.Path.Combine(dir, "data.fphentinfo"), "Testverkehrsbetriebe" & vbCrLf & "TVB")
        Dim zipfile As String = IO.Path.Combine(tempDir(), "TVB.fphent")
        ' The folder is zipped with its files at the root of the archive. Enterprise.decrypt then
        ' reads it as a .fphent company.
        Using zip As New Ionic.Zip.ZipFile
            zip.AddDirectory(dir, "")
            zip.Save(zipfile)
        End Using
        ' The folder and the zip are checked with the same assertions.
        For Each ent As Enterprise In {New Enterprise(dir), Enterprise.decrypt(zipfile)}
            Assert.Equal("TVB", ent.shortname)
            Assert.Equal(2, ent.stations.Count)
            Assert.Equal(2, ent.getCircByLineAndCirc("5", "01").way.Count)
            Assert.Equal({"L5 Hin"}, ent.getCircByLineAndCirc("5", "01").ttpName.ToArray)
            Assert.Equal("5", ent.getDutyById("D1").dutys(0).circ.line)
            Assert.Equal(2, ent.getPaymentStepByStartAndStop(1, 2).paymentstep)
            Assert.Equal(250, ent.getTicketCostByTicketNameAndPaymentStep("Einzel", 2).cost)
            ' The shown line is kept when the company is saved and read back.
            Dim saved As String = IO.Path.Combine(tempDir(), "TVB.ent")
            ent.save(saved)
            Assert.Equal("5E", New Enterprise(saved).getCircByLineAndCirc("5", "01").visibleline)
        Next
    End Sub

    <Fact>
    Public Sub DepotFileImports()
        ' Every line starts with one character that the import drops.
        Dim hof() As String = {" [name]", " Testbetrieb", " ", " [addterminus]", " 101", " Bahnhof", " x", " Bahnhof", " oben", " Bahnhof",
            " [addterminus_list]", " " & vbTab & "102" & vbTab & "Markt" & vbTab & "x" & vbTab & "" & vbTab & "" & vbTab & "Markt", " [end]",
            " [addbusstop]", " Markt_i", " Markt", " Stadt",
            " [addbusstop_list]", " " & vbTab & "Bahnhof_i" & vbTab & "Bahnhof" & vbTab & "Stadt", " [end]",
            " [infosystem_trip]", " 501", " x", " 101", " [infosystem_busstop_list]", " 2", " Markt_i", " Bahnhof_i", " "}
        ' The importer builds the company from the bracketed sections: destinations from the
        ' single and the tab-separated list form, stops likewise, and route 5/01 with its stops
        ' from the trip and stop-list entries.
        Dim ent As New Enterprise(hof)
        Assert.Equal("Testbetrieb", ent.longname)
        ' Destination 101 comes from the single terminus entry and 102 from the tab-separated
        ' list.
        Assert.Equal({101, 102}, ent.destinations.Select(Function(d) d.targetcode).ToArray)
        Assert.Equal("Markt", ent.getDestinationByID(102).destination_oneline)
        Assert.Equal("Stadt", ent.getStationByInternalName("Bahnhof_i").city)
        Assert.Equal("Markt", ent.getStationByInternalName("Markt_i").station)
        Dim circ As Circulation = ent.getCircByLineAndCirc("5", "01")
        Assert.Equal(101, circ.destination.targetcode)
        Assert.Equal({"Markt_i", "Bahnhof_i"}, circ.way.Select(Function(l) l.station.omsiinternal).ToArray)
    End Sub

    <Fact>
    Public Sub ClientModeAddsBuiltInTrips()
        Dim file As String = IO.Path.Combine(tempDir(), "TVB.ent")
        sample().save(file)
        ' Passing True adds the routes 999/92 to 999/98, with destination 9900 plus the route
        ' number, so route 98 gets 9998.
        Dim ent As New Enterprise(file, True)
        For code As Integer = 92 To 98
            Assert.Equal(9900 + code, ent.getCircByLineAndCirc("999", code.ToString).destination.targetcode)
        Next
        Assert.StartsWith("Version ", ent.getDestinationByID(9997).destination_twoline_bottom)
        ' Read without client mode, the same file holds only its one route.
        Assert.Single(New Enterprise(file).circulations)
    End Sub

    <Fact>
    Public Sub FareStepsCoverEveryPairAndKeepTheirValues()
        Dim ent As Enterprise = sample()
        ' Two zones give four steps: within a zone 1, between zones 0 unless set.
        Assert.Equal(4, ent.paymentSteps.Count)
        Assert.Equal(1, ent.getPaymentStepByStartAndStop(2, 2).paymentstep)
        Assert.Equal(0, ent.getPaymentStepByStartAndStop(2, 1).paymentstep)
        ' Two tickets times the distinct steps 1, 2 and 0.
        Assert.Equal(6, ent.ticketCosts.Count)
        Assert.Equal(-1, ent.getTicketCostByTicketNameAndPaymentStep("Tag", 0).cost)
        ' A third zone adds its pairs and keeps the set ones; zone 6500 gets 13 within itself.
        ent.stations.Add(New Station("Land", "Dorf", False, 6500, ent))
        ent.generatePaymentSteps()
        ' With three zones there are 3 × 3 = 9 pairs. The distinct steps become 1, 2, 0 and 13, so
        ' there are 2 × 4 = 8 prices.
        Assert.Equal(9, ent.paymentSteps.Count)
        Assert.Equal(13, ent.getPaymentStepByStartAndStop(6500, 6500).paymentstep)
        Assert.Equal(2, ent.getPaymentStepByStartAndStop(1, 2).paymentstep)
        Assert.Equal(250, ent.getTicketCostByTicketNameAndPaymentStep("Einzel", 2).cost)
        Assert.Equal(8, ent.ticketCosts.Count)
    End Sub
End Class
