''' <summary>
''' Members count up from 0 to 15; inserting one shifts every later field position.
''' </summary>
Public Enum LogItem
    callsign = 0
    ext 'extension for multi-stn
    code '01=staion owner,02=operator
    gl 'gridlocator 4 or 6
    freq 'as MHz, e.g., 7.040
    mode
    name
    qsl 'b0:sent, b1:recvd, b2:direct, b3:info, b4:card request(b5-7:LotW,eQSL, etc)
    _date
    time
    tz 'z,l,jst,utc+x, eg gmt+9 for japanese
    myrst
    his
    qth
    rmk1
    rmk2
End Enum
