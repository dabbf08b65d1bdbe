

''' <summary>
''' Copies a snapshot of the weighing form's entries: SendDATA reads the Text of combo boxes, text
''' boxes and labels on FristWeight into matching variables. Everything stays text, with no parsing
''' or checks, so an empty field gives an empty string. The values persist until the next call, so
''' call it after the form is filled and before the variables are read.
''' </summary>
Module VeriTOtexModiul
    Public Sub SendDATA()
        weightIDTXT = FristWeight.ComboBox1.Text
        truckNOTXT = FristWeight.ComboBox2.Text
        WheelTXT = FristWeight.ComboBox3.Text
        WeightPriceTXT = FristWeight.ComboBox4.Text
        DriverNameTXT = FristWeight.ComboBox5.Text
        DriverMobileTXT = FristWeight.ComboBox6.Text
        MaterialNameTXT = FristWeight.ComboBox7.Text
        MaterialPriceTXT = FristWeight.ComboBox8.Text

        ' Dust comes from ComboBox17, so combo boxes are not copied in number order; check each
        ' control name when adding a field.
        Dust = FristWeight.ComboBox17.Text
        WeightTypeTXT = FristWeight.ComboBox18.Text
        ShipNameTXT = FristWeight.ComboBox19.Text
        QuntityTypeTXT = FristWeight.ComboBox20.Text
        QuntityTXT = FristWeight.TextBox1.Text
        RealNetTXT = FristWeight.TextBox2.Text
        TotalPriceTXT = FristWeight.TextBox3.Text
        WeightStutasTXT = FristWeight.TextBox4.Text
        LoadOperatorTXT = FristWeight.TextBox5.Text
        UnloadOperatoeTXT = FristWeight.TextBox6.Text
        CommentTXT = FristWeight.TextBox7.Text

        SenderNameTXT = FristWeight.ComboBox9.Text
        SenderAddressTXT = FristWeight.ComboBox10.Text
        SenderMobileTXT = FristWeight.ComboBox11.Text
        SenderEmailTXT = FristWeight.ComboBox12.Text
        ReceivrNameTXT = FristWeight.ComboBox13.Text

        ReceiverAddreesTXT = FristWeight.ComboBox14.Text
        ReceiverMobileTXT = FristWeight.ComboBox15.Text
        ReceiverEmailTXT = FristWeight.ComboBox16.Text

        ' Dates, times and weights come from labels, so they hold whatever formatted text the form
        ' last displayed.
        loadDateTXT = FristWeight.Ldatelabel.Text
        LoadTimeTXT = FristWeight.Ltimelabel.Text
        LoadWeightTXT = FristWeight.LoadWeightlabel.Text
        UnloadDateTXT = FristWeight.Udatelabel.Text
        UnloadTimeTXT = FristWeight.Utimelabel.Text
        UnloadWeightTXT = FristWeight.UnloadWeightlabel.Text
        NetWeightTXT = FristWeight.netweightlabel.Text
        NetTimeTXT = FristWeight.NetTimeLabel.Text
        MonTXT = FristWeight.monlabel.Text
        KGTXT = FristWeight.kglabel.Text


    End Sub
End Module
