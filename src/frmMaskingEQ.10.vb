Imports Dart.Snmp

Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one SNMP GET whose variables depend on DeviceMode and cmbGenNo.Text, sends it to
    ''' strIP, and on success copies the returned values into maskingCurve(1..n) in the order they
    ''' were added. Generator branches read 30 values and speaker branches read 27 (the lines of a
    ''' DS8000 v4 curve file). Slots above n are not cleared, so after switching from a generator to a
    ''' speaker, slots 28 to 30 still hold the earlier generator's values.
    ''' </summary>
    Private Sub maskingCurveToArray()
        ' Despite the name this is a GET request. This method only reads from the unit and writes
        ' nothing back.
        Dim setMessage As GetMessage

        Dim varReceive As Variable ' The variable to receive.
        Dim SentValue As String

        Dim receivedMessage As ResponseMessage
        ' A new sender is built from the form's ManagerSM on every call.
        Dim s As New ManagerSlave(Me.ManagerSM)

        ' A fresh request is built on every call, so variables from an earlier read never carry
        ' over into this one.
        setMessage = New GetMessage()

        ' Both models read the same rows. If DeviceMode or cmbGenNo.Text matches no branch below,
        ' the request goes out with no variables and nothing is stored.
        If DeviceMode = "DS3002 v2" Or DeviceMode = "DS3008 v2" Then
            ' The combined "Generators A & B" selection reads only generator A's rows.
            If cmbGenNo.Text = "Generator A" Or cmbGenNo.Text = "Generators A & B" Then
                ' Generator slot layout, shared by every generator branch in this method: 1 =
                ' overall gain, 2 to 5 = filter-on rows for 50, 63, 80 and 100 Hz, 6 to 21 = band
                ' gains from 125 to 4000 Hz, 22 to 30 = sub rows.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.413")) 'Gain 316 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.432")) 'Filt On 317 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.438")) 'Filt On 318 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.444")) 'Filt On 319 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.450")) 'Filt On 320 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.456")) 'Lin Gain 321 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.462")) 'Lin Gain 322 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.468")) 'Lin Gain 323 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.474")) 'Lin Gain 324 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.480")) 'Lin Gain 325 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.486")) 'Lin Gain 326 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.492")) 'Lin Gain 327 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.498")) 'Lin Gain 328 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.504")) 'Lin Gain 329 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.510")) 'Lin Gain 330 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.516")) 'Lin Gain 331 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.522")) 'Lin Gain 332 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.528")) 'Lin Gain 333 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.534")) 'Lin Gain 334 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.540")) 'Lin Gain 335 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.546")) 'Lin Gain 336 Band 4000
                ' These rows are listed by band (400, 500, 630, 800, 1000, 1250, 2000, 2500,
                ' 3200), not by suffix (417, 420, 418, 421, ...). Slots 22 to 30 follow this band
                ' order, so sorting the rows by suffix would mix up the bands.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.417")) 'Lin Gain 313 Band 400 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.420")) 'Lin Gain 314 Band 500 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.418")) 'Lin Gain 315 Band 630 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.421")) 'Lin Gain 316 Band 800 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.419")) 'Lin Gain 317 Band 1000 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.422")) 'Lin Gain 318 Band 1250 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.426")) 'Lin Gain 320 Band 2000 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.427")) 'Lin Gain 321 Band 2500 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.428")) 'Lin Gain 322 Band 3200 Sub
            ElseIf cmbGenNo.Text = "Generator B" Then
                ' Same 30-slot layout as Generator A, with generator B's own suffixes.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.6")) 'Gain 317 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.295")) 'Filt On 318 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.301")) 'Filt On 319 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.307")) 'Filt On 320 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.313")) 'Filt On 321 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.319")) 'Lin Gain 322 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.325")) 'Lin Gain 323 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.331")) 'Lin Gain 324 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.337")) 'Lin Gain 325 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.343")) 'Lin Gain 326 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.349")) 'Lin Gain 327 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.355")) 'Lin Gain 328 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.361")) 'Lin Gain 329 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.367")) 'Lin Gain 330 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.373")) 'Lin Gain 331 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.379")) 'Lin Gain 332 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.385")) 'Lin Gain 333 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.391")) 'Lin Gain 334 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.397")) 'Lin Gain 335 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.403")) 'Lin Gain 336 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.409")) 'Lin Gain 337 Band 4000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.280")) 'Lin Gain 314 Band 400 ohms Sub
                ' Same band-ordered, not suffix-ordered, rule as the sub rows of Generator A.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.283")) 'Lin Gain 315 Band 500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.281")) 'Lin Gain 316 Band 630 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.284")) 'Lin Gain 317 Band 800 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.282")) 'Lin Gain 318 Band 1000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.285")) 'Lin Gain 319 Band 1250 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.289")) 'Lin Gain 321 Band 2000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.290")) 'Lin Gain 322 Band 2500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.291")) 'Lin Gain 323 Band 3200 ohms Sub
            ElseIf cmbGenNo.Text = "Generator C" Then
                ' Same 30-slot layout as Generator A, with generator C's own suffixes.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.4")) 'Gain 318 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.160")) 'Filt On 319 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.166")) 'Filt On 320 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.172")) 'Filt On 321 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.178")) 'Filt On 322 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.184")) 'Lin Gain 323 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.190")) 'Lin Gain 324 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.196")) 'Lin Gain 325 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.202")) 'Lin Gain 326 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.208")) 'Lin Gain 327 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.214")) 'Lin Gain 328 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.220")) 'Lin Gain 329 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.226")) 'Lin Gain 330 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.232")) 'Lin Gain 331 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.238")) 'Lin Gain 332 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.244")) 'Lin Gain 333 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.250")) 'Lin Gain 334 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.256")) 'Lin Gain 335 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.262")) 'Lin Gain 336 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.268")) 'Lin Gain 337 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.274")) 'Lin Gain 338 Band 4000
                ' Sub rows are kept in band order, so their suffixes (145, 148, 146, 149, 147,
                ' 150, ...) do not ascend.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.145")) 'Lin Gain 329 Band 400 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.148")) 'Lin Gain 330 Band 500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.146")) 'Lin Gain 331 Band 630 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.149")) 'Lin Gain 332 Band 800 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.147")) 'Lin Gain 333 Band 1000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.150")) 'Lin Gain 334 Band 1250 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.154")) 'Lin Gain 336 Band 2000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.155")) 'Lin Gain 337 Band 2500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.156")) 'Lin Gain 338 Band 3200 ohms Sub
            ElseIf cmbGenNo.Text = "Generator D" Then
                ' Same 30-slot layout as Generator A, with generator D's own suffixes.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.2")) 'Gain 319 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.25")) 'Filt On 320 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.31")) 'Filt On 321 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.37")) 'Filt On 322 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.43")) 'Filt On 323 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.49")) 'Lin Gain 324 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.55")) 'Lin Gain 325 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.61")) 'Lin Gain 326 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.67")) 'Lin Gain 327 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.73")) 'Lin Gain 328 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.79")) 'Lin Gain 329 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.85")) 'Lin Gain 330 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.91")) 'Lin Gain 331 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.97")) 'Lin Gain 332 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.103")) 'Lin Gain 333 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.109")) 'Lin Gain 334 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.115")) 'Lin Gain 335 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.121")) 'Lin Gain 336 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.127")) 'Lin Gain 337 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.133")) 'Lin Gain 338 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.139")) 'Lin Gain 339 Band 4000
                ' Sub rows are kept in band order, so their suffixes (10, 13, 11, 14, 12, 15, ...)
                ' do not ascend.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.10")) 'Lin Gain 320 Band 400 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.13")) 'Lin Gain 321 Band 500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.11")) 'Lin Gain 322 Band 630 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.14")) 'Lin Gain 323 Band 800 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.12")) 'Lin Gain 324 Band 1000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.15")) 'Lin Gain 325 Band 1250 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.19")) 'Lin Gain 327 Band 2000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.20")) 'Lin Gain 328 Band 2500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.21")) 'Lin Gain 329 Band 3200 ohms Sub
            End If
        ElseIf DeviceMode = "DS3002 v1" Or DeviceMode = "DS3008 v1" Then
            ' v1 units use a different table prefix, but every row's last arc and its position
            ' match the v2 rows above. A change to one model family's row list has to be mirrored
            ' here to keep the slot layout the same.
            If cmbGenNo.Text = "Generator A" Or cmbGenNo.Text = "Generators A & B" Then
                ' Slot 1 is the overall gain, as in the v2 Generator A rows.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.413")) 'Gain 316 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.432")) 'Filt On 317 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.438")) 'Filt On 318 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.444")) 'Filt On 319 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.450")) 'Filt On 320 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.456")) 'Lin Gain 321 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.462")) 'Lin Gain 322 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.468")) 'Lin Gain 323 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.474")) 'Lin Gain 324 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.480")) 'Lin Gain 325 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.486")) 'Lin Gain 326 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.492")) 'Lin Gain 327 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.498")) 'Lin Gain 328 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.504")) 'Lin Gain 329 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.510")) 'Lin Gain 330 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.516")) 'Lin Gain 331 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.522")) 'Lin Gain 332 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.528")) 'Lin Gain 333 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.534")) 'Lin Gain 334 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.540")) 'Lin Gain 335 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.546")) 'Lin Gain 336 Band 4000
                ' Sub rows again follow band order, so slots 22 to 30 match the v2 layout.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.417")) 'Lin Gain 313 Band 400 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.420")) 'Lin Gain 314 Band 500 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.418")) 'Lin Gain 315 Band 630 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.421")) 'Lin Gain 316 Band 800 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.419")) 'Lin Gain 317 Band 1000 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.422")) 'Lin Gain 318 Band 1250 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.426")) 'Lin Gain 320 Band 2000 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.427")) 'Lin Gain 321 Band 2500 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.428")) 'Lin Gain 322 Band 3200 Sub
            ElseIf cmbGenNo.Text = "Generator B" Then
                ' Same suffixes and order as the v2 Generator B rows.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.6")) 'Gain 317 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.295")) 'Filt On 318 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.301")) 'Filt On 319 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.307")) 'Filt On 320 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.313")) 'Filt On 321 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.319")) 'Lin Gain 322 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.325")) 'Lin Gain 323 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.331")) 'Lin Gain 324 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.337")) 'Lin Gain 325 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.343")) 'Lin Gain 326 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.349")) 'Lin Gain 327 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.355")) 'Lin Gain 328 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.361")) 'Lin Gain 329 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.367")) 'Lin Gain 330 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.373")) 'Lin Gain 331 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.379")) 'Lin Gain 332 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.385")) 'Lin Gain 333 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.391")) 'Lin Gain 334 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.397")) 'Lin Gain 335 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.403")) 'Lin Gain 336 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.409")) 'Lin Gain 337 Band 4000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.280")) 'Lin Gain 314 Band 400 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.283")) 'Lin Gain 315 Band 500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.281")) 'Lin Gain 316 Band 630 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.284")) 'Lin Gain 317 Band 800 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.282")) 'Lin Gain 318 Band 1000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.285")) 'Lin Gain 319 Band 1250 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.289")) 'Lin Gain 321 Band 2000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.290")) 'Lin Gain 322 Band 2500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.291")) 'Lin Gain 323 Band 3200 ohms Sub
            ElseIf cmbGenNo.Text = "Generator C" Then
                ' Same suffixes and order as the v2 Generator C rows.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.4")) 'Gain 318 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.160")) 'Filt On 319 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.166")) 'Filt On 320 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.172")) 'Filt On 321 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.178")) 'Filt On 322 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.184")) 'Lin Gain 323 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.190")) 'Lin Gain 324 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.196")) 'Lin Gain 325 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.202")) 'Lin Gain 326 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.208")) 'Lin Gain 327 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.214")) 'Lin Gain 328 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.220")) 'Lin Gain 329 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.226")) 'Lin Gain 330 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.232")) 'Lin Gain 331 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.238")) 'Lin Gain 332 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.244")) 'Lin Gain 333 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.250")) 'Lin Gain 334 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.256")) 'Lin Gain 335 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.262")) 'Lin Gain 336 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.268")) 'Lin Gain 337 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.274")) 'Lin Gain 338 Band 4000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.145")) 'Lin Gain 329 Band 400 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.148")) 'Lin Gain 330 Band 500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.146")) 'Lin Gain 331 Band 630 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.149")) 'Lin Gain 332 Band 800 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.147")) 'Lin Gain 333 Band 1000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.150")) 'Lin Gain 334 Band 1250 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.154")) 'Lin Gain 336 Band 2000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.155")) 'Lin Gain 337 Band 2500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.156")) 'Lin Gain 338 Band 3200 ohms Sub
            ElseIf cmbGenNo.Text = "Generator D" Then
                ' Same suffixes and order as the v2 Generator D rows.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.2")) 'Gain 319 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.25")) 'Filt On 320 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.31")) 'Filt On 321 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.37")) 'Filt On 322 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.43")) 'Filt On 323 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.49")) 'Lin Gain 324 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.55")) 'Lin Gain 325 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.61")) 'Lin Gain 326 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.67")) 'Lin Gain 327 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.73")) 'Lin Gain 328 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.79")) 'Lin Gain 329 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.85")) 'Lin Gain 330 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.91")) 'Lin Gain 331 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.97")) 'Lin Gain 332 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.103")) 'Lin Gain 333 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.109")) 'Lin Gain 334 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.115")) 'Lin Gain 335 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.121")) 'Lin Gain 336 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.127")) 'Lin Gain 337 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.133")) 'Lin Gain 338 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.139")) 'Lin Gain 339 Band 4000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.10")) 'Lin Gain 320 Band 400 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.13")) 'Lin Gain 321 Band 500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.11")) 'Lin Gain 322 Band 630 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.14")) 'Lin Gain 323 Band 800 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.12")) 'Lin Gain 324 Band 1000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.15")) 'Lin Gain 325 Band 1250 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.19")) 'Lin Gain 327 Band 2000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.20")) 'Lin Gain 328 Band 2500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.21")) 'Lin Gain 329 Band 3200 ohms Sub
            End If
        ElseIf DeviceMode = "DS8000 v1" Then
            ' This model has its own suffixes (generator A starts at .416, not .413). Rows cannot
            ' be copied from the DS3002 branches even though the 30-slot order is the same.
            If cmbGenNo.Text = "Generator A" Or cmbGenNo.Text = "Generators A & B" Then
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416")) 'Gain 321 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.435")) 'Filt On 322 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.441")) 'Filt On 323 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.447")) 'Filt On 324 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.453")) 'Filt On 325 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.459")) 'Lin Gain 326 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.465")) 'Lin Gain 327 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.471")) 'Lin Gain 328 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.477")) 'Lin Gain 329 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.483")) 'Lin Gain 330 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.489")) 'Lin Gain 331 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.495")) 'Lin Gain 332 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.501")) 'Lin Gain 333 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.507")) 'Lin Gain 334 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.513")) 'Lin Gain 335 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.519")) 'Lin Gain 336 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.525")) 'Lin Gain 337 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.531")) 'Lin Gain 338 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.537")) 'Lin Gain 339 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.543")) 'Lin Gain 340 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.549")) 'Lin Gain 341 Band 4000
                ' Sub rows for this model are also in band order (420, 423, 421, 424, 422, 425,
                ' ...), filling slots 22 to 30.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.420")) 'Lin Gain 317 Band 400 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.423")) 'Lin Gain 318 Band 500 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.421")) 'Lin Gain 319 Band 630 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.424")) 'Lin Gain 320 Band 800 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.422")) 'Lin Gain 321 Band 1000 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.425")) 'Lin Gain 322 Band 1250 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.429")) 'Lin Gain 323 Band 2000 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.430")) 'Lin Gain 324 Band 2500 Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.431")) 'Lin Gain 325 Band 3200 Sub
            ElseIf cmbGenNo.Text = "Generator B" Then
                ' Generator B on this model: same 30-slot order, with this model's own suffixes.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.6")) 'Gain 322 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.298")) 'Filt On 323 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.304")) 'Filt On 324 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.310")) 'Filt On 325 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.316")) 'Filt On 326 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.322")) 'Lin Gain 327 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.328")) 'Lin Gain 328 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.334")) 'Lin Gain 329 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.340")) 'Lin Gain 330 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.346")) 'Lin Gain 331 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.352")) 'Lin Gain 332 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.358")) 'Lin Gain 333 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.364")) 'Lin Gain 334 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.370")) 'Lin Gain 335 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.376")) 'Lin Gain 336 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.382")) 'Lin Gain 337 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.388")) 'Lin Gain 338 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.394")) 'Lin Gain 339 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.400")) 'Lin Gain 340 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.406")) 'Lin Gain 341 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.412")) 'Lin Gain 342 Band 4000
                ' Sub rows in band order, filling slots 22 to 30.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.154")) 'Lin Gain 314 Band 400 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.157")) 'Lin Gain 315 Band 500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.155")) 'Lin Gain 316 Band 630 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.158")) 'Lin Gain 317 Band 800 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.156")) 'Lin Gain 318 Band 1000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.159")) 'Lin Gain 319 Band 1250 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.292")) 'Lin Gain 321 Band 2000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.293")) 'Lin Gain 322 Band 2500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.294")) 'Lin Gain 323 Band 3200 ohms Sub
            ElseIf cmbGenNo.Text = "Generator C" Then
                ' Generator C on this model. Its suffixes start low (4, 34, 40, ...), unlike the
                ' DS3002 Generator C rows.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.4")) 'Gain 323 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.34")) 'Filt On 324 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.40")) 'Filt On 325 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.46")) 'Filt On 326 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.52")) 'Filt On 327 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.58")) 'Lin Gain 328 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.64")) 'Lin Gain 329 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.70")) 'Lin Gain 330 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.76")) 'Lin Gain 331 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.82")) 'Lin Gain 332 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.88")) 'Lin Gain 333 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.94")) 'Lin Gain 334 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.100")) 'Lin Gain 335 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.106")) 'Lin Gain 336 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.112")) 'Lin Gain 337 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.118")) 'Lin Gain 338 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.124")) 'Lin Gain 339 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.130")) 'Lin Gain 340 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.136")) 'Lin Gain 341 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.142")) 'Lin Gain 342 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.148")) 'Lin Gain 343 Band 4000
                ' Sub rows in band order, filling slots 22 to 30.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.19")) 'Lin Gain 328 Band 400 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.22")) 'Lin Gain 329 Band 500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.20")) 'Lin Gain 330 Band 630 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.23")) 'Lin Gain 331 Band 800 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.21")) 'Lin Gain 332 Band 1000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.24")) 'Lin Gain 333 Band 1250 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.28")) 'Lin Gain 335 Band 2000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.29")) 'Lin Gain 336 Band 2500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.30")) 'Lin Gain 337 Band 3200 ohms Sub
            ElseIf cmbGenNo.Text = "Generator D" Then
                ' Generator D on this model: same 30-slot order.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.2")) 'Gain 324 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.169")) 'Filt On 325 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.175")) 'Filt On 326 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.181")) 'Filt On 327 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.187")) 'Filt On 328 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.193")) 'Lin Gain 329 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.199")) 'Lin Gain 330 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.205")) 'Lin Gain 331 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.211")) 'Lin Gain 332 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.217")) 'Lin Gain 333 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.223")) 'Lin Gain 334 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.229")) 'Lin Gain 335 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.235")) 'Lin Gain 336 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.241")) 'Lin Gain 337 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.247")) 'Lin Gain 338 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.253")) 'Lin Gain 339 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.259")) 'Lin Gain 340 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.265")) 'Lin Gain 341 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.271")) 'Lin Gain 342 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.277")) 'Lin Gain 343 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.283")) 'Lin Gain 344 Band 4000
                ' Sub rows in band order. The last three jump to 163 to 165 while the first six
                ' sit at 10 to 15.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.10")) 'Lin Gain 325 Band 400 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.13")) 'Lin Gain 326 Band 500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.11")) 'Lin Gain 327 Band 630 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.14")) 'Lin Gain 328 Band 800 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.12")) 'Lin Gain 329 Band 1000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.15")) 'Lin Gain 330 Band 1250 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.163")) 'Lin Gain 332 Band 2000 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.164")) 'Lin Gain 333 Band 2500 ohms Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.165")) 'Lin Gain 334 Band 3200 ohms Sub
            End If
        ElseIf DeviceMode = "DS8000 v2" Then
            ' This model has only A and B branches. Choosing Generator C or D sends an empty
            ' request and leaves maskingCurve as it was.
            If cmbGenNo.Text = "Generator A" Or cmbGenNo.Text = "Generators A & B" Then
                ' Layout for this model: 1 = gain, 2 to 5 = mute rows for 50 to 100 Hz, 6 to 21 =
                ' fader rows for 125 to 4000, 22 to 30 = the "Lin Gain Filt Get" rows, still 30
                ' slots in all.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.142")) 'Gain 362 Gain Normal 50 dB
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.161")) 'Mute 363 50 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.167")) 'Mute 364 63 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.173")) 'Mute 365 80 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.179")) 'Mute 366 100 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.185")) 'Fader 367 125 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.191")) 'Fader 368 160 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.197")) 'Fader 369 200 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.203")) 'Fader 370 250 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.209")) 'Fader 371 315 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.215")) 'Fader 372 400 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.221")) 'Fader 373 500 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.227")) 'Fader 374 630 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.233")) 'Fader 375 800 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.239")) 'Fader 376 1000 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.245")) 'Fader 377 1250 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.251")) 'Fader 378 1600 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.257")) 'Fader 379 2000 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.263")) 'Fader 380 2500 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.269")) 'Fader 381 3150 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.275")) 'Fader 382 4000 kHz
                ' Slots 22 to 30 for generator A on this model.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.146")) 'Gain 317 Lin Gain Filt Get 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.149")) 'Gain 318 Lin Gain Filt Get 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.147")) 'Gain 319 Lin Gain Filt Get 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.150")) 'Gain 320 Lin Gain Filt Get 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.148")) 'Gain 321 Lin Gain Filt Get 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.151")) 'Gain 322 Lin Gain Filt Get 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.155")) 'Gain 323 Lin Gain Filt Get 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.156")) 'Gain 324 Lin Gain Filt Get 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.157")) 'Gain 325 Lin Gain Filt Get 2500
            ElseIf cmbGenNo.Text = "Generator B" Then
                ' Generator B on this model: same 30-slot layout as generator A.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.2")) 'Gain 363 Gain Normal 50 dB
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.24")) 'Mute 364 50 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.30")) 'Mute 365 63 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.36")) 'Mute 366 80 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.42")) 'Mute 367 100 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.48"))
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.54")) 'Fader 368 125 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.60")) 'Fader 369 160 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.66")) 'Fader 370 200 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.72")) 'Fader 371 250 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.78")) 'Fader 372 315 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.84")) 'Fader 373 400 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.90")) 'Fader 374 500 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.96")) 'Fader 375 630 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.102")) 'Fader 376 800 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.108")) 'Fader 377 1000 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.114")) 'Fader 378 1250 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.120")) 'Fader 380 2000 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.126")) 'Fader 381 2500 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.132")) 'Fader 382 3150 kHz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.138")) 'Fader 383 4000 kHz
                ' Slots 22 to 30 for generator B on this model.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.146")) 'Gain 328 Lin Gain Filt Get 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.149")) 'Gain 329 Lin Gain Filt Get 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.147")) 'Gain 330 Lin Gain Filt Get 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.150")) 'Gain 331 Lin Gain Filt Get 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.148")) 'Gain 332 Lin Gain Filt Get 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.151")) 'Gain 333 Lin Gain Filt Get 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.18")) 'Gain 334 Lin Gain Filt Get 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.19")) 'Gain 335 Lin Gain Filt Get 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.20")) 'Gain 336 Lin Gain Filt Get 2500
            End If
        ElseIf DeviceMode = "DS8000 v3" Then
            ' This model also offers "Generators A-D". Like "Generators A & B", it reads only
            ' generator A's rows.
            If cmbGenNo.Text = "Generator A" Or cmbGenNo.Text = "Generators A & B" Or cmbGenNo.Text = "Generators A-D" Then
                ' Same 30-slot layout, and the same last arcs as the DS3002 generator A rows under
                ' this model's own prefix.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.413")) 'Gain 311 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.432")) 'Filt On 312 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.438")) 'Filt On 313 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.444")) 'Filt On 314 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.450")) 'Filt On 315 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.456")) 'Lin Gain 316 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.462")) 'Lin Gain 317 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.468")) 'Lin Gain 318 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.474")) 'Lin Gain 319 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.480")) 'Lin Gain 320 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.486")) 'Lin Gain 321 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.492")) 'Lin Gain 322 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.498")) 'Lin Gain 323 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.504")) 'Lin Gain 324 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.510")) 'Lin Gain 325 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.516")) 'Lin Gain 326 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.522")) 'Lin Gain 327 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.528")) 'Lin Gain 328 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.534")) 'Lin Gain 329 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.540")) 'Lin Gain 330 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.546")) 'Lin Gain 331 Band 4000
                ' Sub rows in band order, filling slots 22 to 30.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.417")) 'Lin Gain 320 Band 400 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.420")) 'Lin Gain 321 Band 500 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.418")) 'Lin Gain 322 Band 630 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.421")) 'Lin Gain 323 Band 800 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.419")) 'Lin Gain 324 Band 1000 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.422")) 'Lin Gain 325 Band 1250 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.426")) 'Lin Gain 327 Band 2000 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.427")) 'Lin Gain 328 Band 2500 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.428")) 'Lin Gain 329 Band 3200 ohm Sub
            ElseIf cmbGenNo.Text = "Generator B" Then
                ' Generator B on this model: same 30-slot layout.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.6")) 'Gain 312 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.295")) 'Filt On 313 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.301")) 'Filt On 314 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.307")) 'Filt On 315 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.313")) 'Filt On 316 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.319")) 'Lin Gain 317 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.325")) 'Lin Gain 318 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.331")) 'Lin Gain 319 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.337")) 'Lin Gain 320 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.343")) 'Lin Gain 321 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.349")) 'Lin Gain 322 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.355")) 'Lin Gain 323 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.361")) 'Lin Gain 324 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.367")) 'Lin Gain 325 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.373")) 'Lin Gain 326 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.379")) 'Lin Gain 327 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.385")) 'Lin Gain 328 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.391")) 'Lin Gain 329 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.397")) 'Lin Gain 330 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.403")) 'Lin Gain 331 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.409")) 'Lin Gain 332 Band 4000
                ' Sub rows in band order, filling slots 22 to 30.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.154")) 'Lin Gain 314 Band 400 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.157")) 'Lin Gain 315 Band 500 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.155")) 'Lin Gain 316 Band 630 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.158")) 'Lin Gain 317 Band 800 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.156")) 'Lin Gain 318 Band 1000 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.159")) 'Lin Gain 319 Band 1250 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.289")) 'Lin Gain 331 Band 2000 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.290")) 'Lin Gain 332 Band 2500 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.291")) 'Lin Gain 333 Band 3200 ohm Sub
            ElseIf cmbGenNo.Text = "Generator C" Then
                ' Generator C on this model: same 30-slot layout.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.4")) 'Gain 316 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.34")) 'Filt On 317 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.40")) 'Filt On 318 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.46")) 'Filt On 319 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.52")) 'Filt On 320 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.58")) 'Lin Gain 321 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.64")) 'Lin Gain 322 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.70")) 'Lin Gain 323 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.76")) 'Lin Gain 324 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.82")) 'Lin Gain 325 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.88")) 'Lin Gain 326 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.94")) 'Lin Gain 327 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.100")) 'Lin Gain 328 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.106")) 'Lin Gain 329 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.112")) 'Lin Gain 330 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.118")) 'Lin Gain 331 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.124")) 'Lin Gain 332 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.130")) 'Lin Gain 333 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.136")) 'Lin Gain 334 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.142")) 'Lin Gain 335 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.148")) 'Lin Gain 336 Band 4000
                ' Sub rows in band order, filling slots 22 to 30.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.19")) 'Lin Gain 325 Band 400 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.22")) 'Lin Gain 326 Band 500 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.20")) 'Lin Gain 327 Band 630 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.23")) 'Lin Gain 328 Band 800 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.21")) 'Lin Gain 329 Band 1000 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.24")) 'Lin Gain 330 Band 1250 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.28")) 'Lin Gain 332 Band 2000 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.29")) 'Lin Gain 333 Band 2500 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.30")) 'Lin Gain 333 Band 3200 ohm Sub
            ElseIf cmbGenNo.Text = "Generator D" Then
                ' Generator D on this model: same 30-slot layout.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.2")) 'Gain 320 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.169")) 'Filt On 321 Band 50
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.175")) 'Filt On 322 Band 63
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.181")) 'Filt On 323 Band 80
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.187")) 'Filt On 324 Band 100
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.193")) 'Lin Gain 325 Band 125
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.199")) 'Lin Gain 326 Band 160
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.205")) 'Lin Gain 327 Band 200
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.211")) 'Lin Gain 328 Band 250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.217")) 'Lin Gain 329 Band 315
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.223")) 'Lin Gain 330 Band 400
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.229")) 'Lin Gain 331 Band 500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.235")) 'Lin Gain 332 Band 630
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.241")) 'Lin Gain 333 Band 800
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.247")) 'Lin Gain 334 Band 1000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.253")) 'Lin Gain 335 Band 1250
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.259")) 'Lin Gain 336 Band 1600
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.265")) 'Lin Gain 337 Band 2000
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.271")) 'Lin Gain 338 Band 2500
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.277")) 'Lin Gain 339 Band 3150
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.283")) 'Lin Gain 340 Band 4000
                ' Sub rows in band order, filling slots 22 to 30.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.10")) 'Lin Gain 325 Band 400 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.13")) 'Lin Gain 326 Band 500 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.11")) 'Lin Gain 327 Band 630 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.14")) 'Lin Gain 328 Band 800 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.12")) 'Lin Gain 329 Band 1000 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.15")) 'Lin Gain 330 Band 1250 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.163")) 'Lin Gain 332 Band 2000 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.164")) 'Lin Gain 333 Band 2500 ohm Sub
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.165")) 'Lin Gain 334 Band 3200 ohm Sub
            End If
        ElseIf DeviceMode = "DS8000 v4" Then
            ' On this model cmbGenNo.Text holds speaker names, so a "Generator ..." selection
            ' matches nothing and sends an empty request. Speaker slot layout: 1 = volume, 2 to 22
            ' = band gains, 23 to 25 = delay rows, 26 = input channel, 27 = input level. Speaker 3
            ' differs from this layout. "Speakers 1-8" reads speaker 1.
            If cmbGenNo.Text = "Speaker 1" Or cmbGenNo.Text = "Speakers 1-8" Then
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576")) 'Volume 834 Volume Normal  Loudspeaker Get
                ' Slots 2 to 22 are this speaker's 21 band gains in band order.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.850")) 'Lin Gain 897 Driver 1 Band 1 50 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.856")) 'Lin Gain 898 Driver 1 Band 2 72 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.862")) 'Lin Gain 899 Driver 1 Band 3 108 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.868")) 'Lin Gain 900 Driver 1 Band 4 160 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.874")) 'Lin Gain 901 Driver 1 Band 5 237 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.880")) 'Lin Gain 902 Driver 1 Band 6 350 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.886")) 'Lin Gain 903 Driver 1 Band 7 525 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.892")) 'Lin Gain 904 Driver 1 Band 8 780 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.898")) 'Lin Gain 905 Driver 1 Band 9 1150 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.904")) 'Lin Gain 906 Driver 1 Band 10 1700 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.910")) 'Lin Gain 907 Driver 1 Band 11 2450 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.916")) 'Lin Gain 908 Driver 1 Band 12 3500 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.922")) 'Lin Gain 909 Driver 1 Band 13 5000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.928")) 'Lin Gain 910 Driver 1 Band 14 7200 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.934")) 'Lin Gain 911 Driver 1 Band 15 10000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.940")) 'Lin Gain 912 Driver 1 Band 16 14000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.946")) 'Lin Gain 913 Driver 1 Band 17 20000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.952")) 'Lin Gain 914 Driver 1 Band 18 29000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.958")) 'Lin Gain 915 Driver 1 Band 19 41000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.964")) 'Lin Gain 916 Driver 1 Band 20 40000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.970")) 'Lin Gain 917 Driver 1 Band 21 82000 Hz
                ' Slots 23 to 25 hold three delay rows. Their order here fixes which slot holds
                ' which delay.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.580")) 'Delay 836 1 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.581")) 'Delay 837 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.582")) 'Delay 838 100 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444")) 'input channel
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1127")) 'input level
            ElseIf cmbGenNo.Text = "Speaker 2" Then
                ' Speaker 2 keeps the 27-slot layout.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.6")) 'Volume 866 Volume Normal  Loudspeaker Get
                ' Slots 2 to 21 hold only 20 driver bands.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.452")) 'Lin Gain 869 Driver 2 Band 1 50 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.458")) 'Lin Gain 870 Driver 2 Band 2 72 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.464")) 'Lin Gain 871 Driver 2 Band 3 108 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.470")) 'Lin Gain 872 Driver 2 Band 4 160 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.476")) 'Lin Gain 873 Driver 2 Band 5 237 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.482")) 'Lin Gain 874 Driver 2 Band 6 350 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.488")) 'Lin Gain 875 Driver 2 Band 7 525 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.494")) 'Lin Gain 876 Driver 2 Band 8 780 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.500")) 'Lin Gain 877 Driver 2 Band 9 1150 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.506")) 'Lin Gain 878 Driver 2 Band 10 1700 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.512")) 'Lin Gain 879 Driver 2 Band 11 2450 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.518")) 'Lin Gain 880 Driver 2 Band 12 3500 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.524")) 'Lin Gain 881 Driver 2 Band 13 5000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.530")) 'Lin Gain 882 Driver 2 Band 14 7200 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.536")) 'Lin Gain 883 Driver 2 Band 15 10000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.542")) 'Lin Gain 884 Driver 2 Band 16 14000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.548")) 'Lin Gain 885 Driver 2 Band 17 20000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.554")) 'Lin Gain 886 Driver 2 Band 18 29000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.560")) 'Lin Gain 887 Driver 2 Band 19 41000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.566")) 'Lin Gain 888 Driver 2 Band 20 40000 Hz
                ' Slot 22 is a subwoofer row, so for Speaker 2 slot 22 does not hold a driver band
                ' as it does for the other speakers.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.574")) 'Lin Gain 891 Subwoofer 2 Band 1 400 Hz
                ' Slots 23 to 25 are the delay rows for Speaker 2.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.56")) 'Delay 870 1 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.57")) 'Delay 871 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.58")) 'Delay 872 100 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444")) 'input channel
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1136")) 'input level
            ElseIf cmbGenNo.Text = "Speaker 3" Then
                ' Speaker 3 lays out its 25 slots differently: 1 = volume, 2 to 18 = 17 band rows
                ' starting at band 5, 19 = an extra gain row, 20 to 25 = six delay rows. Code
                ' reading maskingCurve for Speaker 3 cannot assume slots 23 to 25 are the only
                ' delays.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.974")) 'Volume 895 Volume Normal  Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.984")) 'Lin Gain 898 Driver 2 Band 5 237 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.990")) 'Lin Gain 899 Driver 2 Band 6 350 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.996")) 'Lin Gain 900 Driver 2 Band 7 525 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1002")) 'Lin Gain 901 Driver 2 Band 8 780 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1008")) 'Lin Gain 902 Driver 2 Band 9 1150 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1014")) 'Lin Gain 903 Driver 2 Band 10 1700 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1020")) 'Lin Gain 904 Driver 2 Band 11 2450 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1026")) 'Lin Gain 905 Driver 2 Band 12 3500 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1032")) 'Lin Gain 906 Driver 2 Band 13 5000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1038")) 'Lin Gain 907 Driver 2 Band 14 7200 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1044")) 'Lin Gain 908 Driver 2 Band 15 10000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1050")) 'Lin Gain 909 Driver 2 Band 16 14000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1056")) 'Lin Gain 910 Driver 2 Band 17 20000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1062")) 'Lin Gain 911 Driver 2 Band 18 29000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1068")) 'Lin Gain 912 Driver 2 Band 19 41000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1074")) 'Lin Gain 913 Driver 2 Band 20 82000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1080")) 'Lin Gain 914 Subwoofer 2 Band 1 5000 Hz
                ' Slot 19 for Speaker 3.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1086")) 'Gain 913 Driver 2 Band 18 29000 Hz
                ' Slots 20 to 25 for Speaker 3. The last three suffixes (978 to 980) break the
                ' step-of-6 sequence above, and their position in this list, not their value,
                ' decides which slot they fill.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1092")) 'Delay 915 Ch1 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1098")) 'Delay 916 Ch1 100 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1104")) 'Delay 917 Ch2 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.978")) 'Delay 918 Ch2 100 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.979")) 'Delay 918 Ch2 100 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.980")) 'Delay 918 Ch2 100 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444")) 'input channel
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1145")) 'input level
            ElseIf cmbGenNo.Text = "Speaker 4" Then
                ' Speaker 4 keeps the 27-slot layout: volume, 21 band rows in slots 2 to 22, and
                ' delays in slots 23 to 25.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.52")) 'Volume 920 Volume Normal  Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.724")) 'Lin Gain 873 Driver 2 Band 1 50 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.730")) 'Lin Gain 874 Driver 2 Band 2 72 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.736")) 'Lin Gain 875 Driver 2 Band 3 108 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.742")) 'Lin Gain 876 Driver 2 Band 4 160 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.748")) 'Lin Gain 877 Driver 2 Band 5 237 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.754")) 'Lin Gain 878 Driver 2 Band 6 350 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.760")) 'Lin Gain 879 Driver 2 Band 7 525 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.766")) 'Lin Gain 880 Driver 2 Band 8 780 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.772")) 'Lin Gain 881 Driver 2 Band 9 1150 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.778")) 'Lin Gain 882 Driver 2 Band 10 1700 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.784")) 'Lin Gain 883 Driver 2 Band 11 2450 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.790")) 'Lin Gain 884 Driver 2 Band 12 3500 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.796")) 'Lin Gain 885 Driver 2 Band 13 5000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.802")) 'Lin Gain 886 Driver 2 Band 14 7200 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.808")) 'Lin Gain 887 Driver 2 Band 15 10000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.814")) 'Lin Gain 888 Driver 2 Band 16 14000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.820")) 'Lin Gain 889 Driver 2 Band 17 20000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.826")) 'Lin Gain 890 Driver 2 Band 18 29000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.832")) 'Lin Gain 891 Driver 2 Band 19 41000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.838")) 'Lin Gain 892 Driver 2 Band 20 40000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.844")) 'Lin Gain 893 Subwoofer 20 82000 Hz
                ' Slots 23 to 25 are the delay rows for Speaker 4.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.718")) 'Delay 920 1 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.719")) 'Delay 921 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.720")) 'Delay 922 100 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444")) 'input channel
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1154")) 'input level
            ElseIf cmbGenNo.Text = "Speaker 5" Then
                ' Speaker 5 uses the standard 27-slot layout.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.4")) 'Volume 926 Volume Normal  Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.320")) 'Lin Gain 845 Driver 4 Band 1 50 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.326")) 'Lin Gain 846 Driver 4 Band 2 72 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.332")) 'Lin Gain 847 Driver 4 Band 3 108 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.338")) 'Lin Gain 848 Driver 4 Band 4 160 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.344")) 'Lin Gain 849 Driver 4 Band 5 237 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.350")) 'Lin Gain 850 Driver 4 Band 6 350 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.356")) 'Lin Gain 851 Driver 4 Band 7 525 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.362")) 'Lin Gain 852 Driver 4 Band 8 780 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.368")) 'Lin Gain 853 Driver 4 Band 9 1150 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.374")) 'Lin Gain 854 Driver 4 Band 10 1700 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.380")) 'Lin Gain 855 Driver 4 Band 11 2450 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.386")) 'Lin Gain 856 Driver 4 Band 12 3500 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.392")) 'Lin Gain 857 Driver 4 Band 13 5000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.398")) 'Lin Gain 858 Driver 4 Band 14 7200 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.404")) 'Lin Gain 859 Driver 4 Band 15 10000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.410")) 'Lin Gain 860 Driver 4 Band 16 14000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.416")) 'Lin Gain 861 Driver 4 Band 17 20000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.422")) 'Lin Gain 862 Driver 4 Band 18 29000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.428")) 'Lin Gain 863 Driver 4 Band 19 41000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.434")) 'Lin Gain 864 Driver 4 Band 20 40000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.440")) 'Lin Gain 865 Driver 4 Band 21 82000 Hz
                ' Slots 23 to 25 are the delay rows for Speaker 5.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.40")) 'Delay 924 1 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.41")) 'Delay 925 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.42")) 'Delay 926 100 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444")) 'input channel
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1163")) 'input level
            ElseIf cmbGenNo.Text = "Speaker 6" Then
                ' Speaker 6 uses the standard 27-slot layout.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.2")) 'Volume 912 Volume Normal  Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.194")) 'Lin Gain 818 Driver 3 Band 1 50 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.200")) 'Lin Gain 843 Driver 3 Band 2 72 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.206")) 'Lin Gain 844 Driver 3 Band 3 108 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.212")) 'Lin Gain 845 Driver 3 Band 4 160 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.218")) 'Lin Gain 846 Driver 3 Band 5 237 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.224")) 'Lin Gain 847 Driver 3 Band 6 350 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.230")) 'Lin Gain 848 Driver 3 Band 7 525 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.236")) 'Lin Gain 849 Driver 3 Band 8 780 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.242")) 'Lin Gain 850 Driver 3 Band 9 1150 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.248")) 'Lin Gain 851 Driver 3 Band 10 1700 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.254")) 'Lin Gain 852 Driver 3 Band 11 2450 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.260")) 'Lin Gain 853 Driver 3 Band 12 3500 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.266")) 'Lin Gain 854 Driver 3 Band 13 5000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.274")) 'Lin Gain 855 Driver 3 Band 14 7200 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.280")) 'Lin Gain 856 Driver 3 Band 15 10000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.286")) 'Lin Gain 857 Driver 3 Band 16 14000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.292")) 'Lin Gain 858 Driver 3 Band 17 20000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.298")) 'Lin Gain 859 Driver 3 Band 18 29000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.304")) 'Lin Gain 860 Driver 3 Band 19 41000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.310")) 'Lin Gain 861 Driver 3 Band 20 40000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.316")) 'Lin Gain 862 Driver 3 Band 21 82000 Hz
                ' Slots 23 to 25 are the delay rows for Speaker 6.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.46")) 'Delay 840 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.47")) 'Delay 841 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.48")) 'Delay 842 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444")) 'input channel
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1172")) 'input level
            ElseIf cmbGenNo.Text = "Speaker 7" Then
                ' Speaker 7 uses the standard 27-slot layout.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.50")) 'Volume 889 Volume Normal  Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.68")) 'Lin Gain 830 Driver 5 Band 1 50 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.74")) 'Lin Gain 831 Driver 5 Band 2 72 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.80")) 'Lin Gain 832 Driver 5 Band 3 108 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.86")) 'Lin Gain 833 Driver 5 Band 4 160 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.92")) 'Lin Gain 834 Driver 5 Band 5 237 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.98")) 'Lin Gain 835 Driver 5 Band 6 350 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.104")) 'Lin Gain 836 Driver 5 Band 7 525 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.110")) 'Lin Gain 837 Driver 5 Band 8 780 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.116")) 'Lin Gain 838 Driver 5 Band 9 1150 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.122")) 'Lin Gain 839 Driver 5 Band 10 1700 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.128")) 'Lin Gain 840 Driver 5 Band 11 2450 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.134")) 'Lin Gain 841 Driver 5 Band 12 3500 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.140")) 'Lin Gain 842 Driver 5 Band 13 5000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.146")) 'Lin Gain 843 Driver 5 Band 14 7200 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.152")) 'Lin Gain 844 Driver 5 Band 15 10000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.158")) 'Lin Gain 845 Driver 5 Band 16 14000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.164")) 'Lin Gain 846 Driver 5 Band 17 20000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.170")) 'Lin Gain 847 Driver 5 Band 18 29000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.176")) 'Lin Gain 848 Driver 5 Band 19 41000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.182")) 'Lin Gain 849 Driver 5 Band 20 40000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.188")) 'Lin Gain 850 Driver 5 Band 21 82000 Hz
                ' Slots 23 to 25 are the delay rows for Speaker 7.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.62")) 'Delay 834 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.63")) 'Delay 835 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.64")) 'Delay 836 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444")) 'input channel
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1181")) 'input level
            ElseIf cmbGenNo.Text = "Speaker 8" Then
                ' Speaker 8 uses the standard 27-slot layout. Its band rows fill slots 2 to 22 as
                ' for the other speakers.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.36")) 'Volume 844 Volume Normal  Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.592")) 'Lin Gain 803 DSP IO Board Ouput 1 Band 1 50 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.598")) 'Lin Gain 804 DSP IO Board Ouput 1 Band 2 72 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.604")) 'Lin Gain 805 DSP IO Board Ouput 1 Band 3 108 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.610")) 'Lin Gain 806 DSP IO Board Ouput 1 Band 4 160 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.616")) 'Lin Gain 807 DSP IO Board Ouput 1 Band 5 237 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.622")) 'Lin Gain 808 DSP IO Board Ouput 1 Band 6 350 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.628")) 'Lin Gain 809 DSP IO Board Ouput 1 Band 7 525 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.634")) 'Lin Gain 810 DSP IO Board Ouput 1 Band 8 780 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.640")) 'Lin Gain 811 DSP IO Board Ouput 1 Band 9 1150 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.646")) 'Lin Gain 812 DSP IO Board Ouput 1 Band 10 1700 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.652")) 'Lin Gain 813 DSP IO Board Ouput 1 Band 11 2450 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.658")) 'Lin Gain 814 DSP IO Board Ouput 1 Band 12 3500 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.664")) 'Lin Gain 815 DSP IO Board Ouput 1 Band 13 5000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.670")) 'Lin Gain 816 DSP IO Board Ouput 1 Band 14 7200 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.676")) 'Lin Gain 817 DSP IO Board Ouput 1 Band 15 10000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.682")) 'Lin Gain 818 DSP IO Board Ouput 1 Band 16 14000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.688")) 'Lin Gain 819 DSP IO Board Ouput 1 Band 17 20000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.694")) 'Lin Gain 820 DSP IO Board Ouput 1 Band 18 29000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.700")) 'Lin Gain 821 DSP IO Board Ouput 1 Band 19 41000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.706")) 'Lin Gain 822 DSP IO Board Ouput 1 Band 20 40000 Hz
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.712")) 'Lin Gain 823 DSP IO Board Ouput 1 Band 21 82000 Hz
                ' Slots 23 to 25 are the delay rows for Speaker 8.
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.586")) 'Delay 802 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.587")) 'Delay 803 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.588")) 'Delay 804 10 ms Delay Normal Loudspeaker Get
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444")) 'input channel
                setMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1190")) 'input level
            End If
        End If

        ' One request carries every variable for the chosen branch, so all values come back
        ' together in a single reply. No Try block wraps this call, so anything it throws leaves
        ' this method at once with maskingCurve unchanged.
        receivedMessage = s.GetResponse(setMessage, strIP)

        ' SNMP error-status 0 means the agent answered every requested variable. Any other status
        ' rejects the whole reply, and no slot is updated.
        If receivedMessage.ErrorStatus = 0 Then ' Command successfully sent.
            ' Cycle through the variables in varReceive
            Dim count As Integer
            ' Filling starts at 1, so maskingCurve(0) is never written here. maskingCurve must
            ' accept indexes up to 30 for the generator branches and up to 27 for the speaker
            ' branches.
            count = 1
            ' Values are taken strictly in response order. Slot n of maskingCurve gets the value
            ' of the nth variable added above, so moving, adding or removing a row above shifts
            ' every later slot for whatever code reads maskingCurve.
            For Each varReceive In receivedMessage.Variables
                SentValue = varReceive.Value.ToString
                ' Worked example: for DS3002 v2 and Generator A, the 1000 Hz row (suffix .510) is
                ' the 15th variable added, so its value lands in maskingCurve(15). Val reads the
                ' leading number in the text. "-6" gives -6 and "3.5" gives 3.5, but text with no
                ' leading number gives 0, which cannot be told apart from a real zero reading.
                maskingCurve(count) = Val(varReceive.Value.ToString)
                count = count + 1
            Next

        Else
            ' On this path maskingCurve keeps the values from the last successful read, so callers
            ' cannot tell from the array alone that this read did not succeed.
            MsgBox("Error Saving Masking Curve " & Err.Description)
        End If
    End Sub
End Class
