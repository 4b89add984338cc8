''' <summary>
''' Builds HTML or custom-formatted text from a list with one entry per line. ComboBox1 fills
''' TextBox1 with a preset list. ComboBox2 rewrites that text in place, by changing its case or
''' sorting its lines. ListBox1 picks the markup by setting the four shared html fields and copying
''' the per-entry prefix and suffix into TextBox2 and TextBox3. Button1 reads TextBox1, splits it on
''' line breaks, wraps each entry and shows the result in Form2's TextBox1, so the html fields carry
''' the ListBox1 choice over to that click.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' nums and Counter are scratch values: each preset and each button handler assigns them before
    ''' reading, so nothing in them carries meaning from one event to the next. htmlbefore and
    ''' htmlafter go around each entry and htmltop and htmlbottom around the whole list;
    ''' ListBox1_SelectedIndexChanged and Form1_Load write all four, and Button1_Click reads them.
    ''' </summary>
    Dim nums, htmlbefore, htmlafter, htmltop, htmlbottom As String, Counter As Integer

    ''' <summary>
    ''' Replaces TextBox1 with the preset list named by ComboBox1.Text, one entry per line with no
    ''' trailing line break. The blocks are separate If tests on exact text, so at most one matches,
    ''' and a name that matches none leaves TextBox1 as it was. Number ranges are built by a loop
    ''' between a fixed first line and a fixed last line; for example Integers writes "1", then 2
    ''' through 99 from the loop, then "100", which gives 100 lines.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        '"Plain Text List:" Defaults
        Dim names As String = ""
        '-------------------------------------------------

        'Colors
        If ComboBox1.Text = "Colors" Then
            ' Each line appends a run of names, each followed by vbNewLine. Only the final name
            ' has none, so the list ends without an empty line, which Button1 and the sort would
            ' otherwise see as an extra entry.
            names = "AliceBlue" & vbNewLine & "AntiqueWhite" & vbNewLine & "Aqua" & vbNewLine & "Aquamarine" & vbNewLine
            names = names & "Azure" & vbNewLine & "Beige" & vbNewLine & "Bisque" & vbNewLine & "Black" & vbNewLine
            names = names & "BlanchedAlmond" & vbNewLine & "Blue" & vbNewLine & "BlueViolet" & vbNewLine & "Brown" & vbNewLine
            names = names & "BurlyWood" & vbNewLine & "CadetBlue" & vbNewLine & "Chartreuse" & vbNewLine & "Chocolate" & vbNewLine
            names = names & "Coral" & vbNewLine & "CornflowerBlue" & vbNewLine & "Cornsilk" & vbNewLine & "Crimson" & vbNewLine
            names = names & "Cyan" & vbNewLine & "DarkBlue" & vbNewLine & "DarkCyan" & vbNewLine & "DarkGoldenrod" & vbNewLine
            names = names & "DarkGray" & vbNewLine & "DarkGreen" & vbNewLine & "DarkKhaki" & vbNewLine & "DarkMagenta" & vbNewLine
            names = names & "DarkOliveGreen" & vbNewLine & "DarkOrange" & vbNewLine & "DarkOrchid" & vbNewLine
            names = names & "DarkRed" & vbNewLine & "DarkSalmon" & vbNewLine & "DarkSeaGreen" & vbNewLine & "DarkSlateBlue" & vbNewLine
            names = names & "DarkSlateGray" & vbNewLine & "DarkTurquoise" & vbNewLine & "DarkViolet" & vbNewLine
            names = names & "DeepPink" & vbNewLine & "DeepSkyBlue" & vbNewLine & "DimGray" & vbNewLine & "DodgerBlue" & vbNewLine
            names = names & "Firebrick" & vbNewLine & "FloralWhite" & vbNewLine & "ForestGreen" & vbNewLine
            names = names & "Fuchsia" & vbNewLine & "Gainsboro" & vbNewLine & "GhostWhite" & vbNewLine
            names = names & "Gold" & vbNewLine & "Goldenrod" & vbNewLine & "Gray" & vbNewLine & "Green" & vbNewLine
            names = names & "GreenYellow" & vbNewLine & "Honeydew" & vbNewLine & "HotPink" & vbNewLine
            names = names & "IndianRed" & vbNewLine & "Indigo" & vbNewLine & "Ivory" & vbNewLine & "Khaki" & vbNewLine
            names = names & "Lavender" & vbNewLine & "LavenderBlush" & vbNewLine & "LawnGreen" & vbNewLine
            names = names & "LemonChiffon" & vbNewLine & "LightBlue" & vbNewLine & "LightCoral" & vbNewLine
            names = names & "LightCyan" & vbNewLine & "LightGoldenrodYellow" & vbNewLine & "LightGray" & vbNewLine
            names = names & "LightGreen" & vbNewLine & "LightPink" & vbNewLine & "LightSalmon" & vbNewLine
            names = names & "LightSeaGreen" & vbNewLine & "LightSkyBlue" & vbNewLine & "LightSlateGray" & vbNewLine
            names = names & "LightSteelBlue" & vbNewLine & "LightYellow" & vbNewLine & "Lime" & vbNewLine
            names = names & "LimeGreen" & vbNewLine & "Linen" & vbNewLine & "Magenta" & vbNewLine & "Maroon" & vbNewLine
            names = names & "MediumAquamarine" & vbNewLine & "MediumBlue" & vbNewLine & "MediumOrchid" & vbNewLine
            names = names & "MediumPurple" & vbNewLine & "MediumSeaGreen" & vbNewLine & "MediumSlateBlue" & vbNewLine
            names = names & "MediumSpringGreen" & vbNewLine & "MediumTurquoise" & vbNewLine & "MediumVioletRed" & vbNewLine
            names = names & "MidnightBlue" & vbNewLine & "MintCream" & vbNewLine & "MistyRose" & vbNewLine
            names = names & "Moccasin" & vbNewLine & "NavajoWhite" & vbNewLine & "Navy" & vbNewLine & "OldLace" & vbNewLine
            names = names & "Olive" & vbNewLine & "OliveDrab" & vbNewLine & "Orange" & vbNewLine & "OrangeRed" & vbNewLine
            names = names & "Orchid" & vbNewLine & "PaleGoldenrod" & vbNewLine & "PaleGreen" & vbNewLine
            names = names & "PaleTurquoise" & vbNewLine & "PaleVioletRed" & vbNewLine & "PapayaWhip" & vbNewLine
            names = names & "PeachPuff" & vbNewLine & "Peru" & vbNewLine & "Pink" & vbNewLine & "Plum" & vbNewLine
            names = names & "PowderBlue" & vbNewLine & "Purple" & vbNewLine & "Red" & vbNewLine & "RosyBrown" & vbNewLine
            names = names & "RoyalBlue" & vbNewLine & "SaddleBrown" & vbNewLine & "Salmon" & vbNewLine & "SandyBrown" & vbNewLine
            names = names & "SeaGreen" & vbNewLine & "SeaShell" & vbNewLine & "Sienna" & vbNewLine & "Silver" & vbNewLine
            names = names & "SkyBlue" & vbNewLine & "SlateBlue" & vbNewLine & "SlateGray" & vbNewLine & "Snow" & vbNewLine
            names = names & "SpringGreen" & vbNewLine & "SteelBlue" & vbNewLine & "Tan" & vbNewLine & "Teal" & vbNewLine
            names = names & "Thistle" & vbNewLine & "Tomato" & vbNewLine & "Turquoise" & vbNewLine & "Violet" & vbNewLine
            names = names & "Wheat" & vbNewLine & "White" & vbNewLine & "WhiteSmoke" & vbNewLine & "Yellow" & vbNewLine & "YellowGreen"
            TextBox1.Text = names
        End If

        'US States
        If ComboBox1.Text = "US States" Then
            ' Same pattern as Colors, with the names written in this fixed order.
            names = "Alabama" & vbNewLine & "Alaska" & vbNewLine & "Arizona" & vbNewLine & "Arkansas" & vbNewLine
            names = names & "California" & vbNewLine & "Colorado" & vbNewLine & "Connecticut" & vbNewLine
            names = names & "Delaware" & vbNewLine & "Florida" & vbNewLine & "Georgia" & vbNewLine & "Hawaii" & vbNewLine
            names = names & "Idaho" & vbNewLine & "Illinois" & vbNewLine & "Indiana" & vbNewLine & "Iowa" & vbNewLine
            names = names & "Kansas" & vbNewLine & "Kentucky" & vbNewLine & "Louisiana" & vbNewLine & "Maine" & vbNewLine
            names = names & "Maryland" & vbNewLine & "Massachusetts" & vbNewLine & "Michigan" & vbNewLine
            names = names & "Minnesota" & vbNewLine & "Mississippi" & vbNewLine & "Missouri" & vbNewLine
            names = names & "Montana" & vbNewLine & "Nebraska" & vbNewLine & "Nevada" & vbNewLine
            names = names & "New Hampshire" & vbNewLine & "New Jersey" & vbNewLine & "New Mexico" & vbNewLine
            names = names & "New York" & vbNewLine & "North Carolina" & vbNewLine & "North Dakota" & vbNewLine
            names = names & "Ohio" & vbNewLine & "Oklahoma" & vbNewLine & "Oregon" & vbNewLine
            names = names & "Pennsylvania" & vbNewLine & "Rhode Island" & vbNewLine & "South Carolina" & vbNewLine
            names = names & "South Dakota" & vbNewLine & "Tennessee" & vbNewLine & "Texas" & vbNewLine & "Utah" & vbNewLine
            names = names & "Vermont" & vbNewLine & "Virginia" & vbNewLine & "Washington" & vbNewLine
            names = names & "West Virginia" & vbNewLine & "Wisconsin" & vbNewLine & "Wyoming"
            TextBox1.Text = names
        End If

        'Canadian Provinces
        If ComboBox1.Text = "Canadian Provinces" Then
            ' Same pattern; each multi-word name stays on one line, so it later becomes one entry.
            names = "Alberta" & vbNewLine & "British Columbia" & vbNewLine & "Manitoba" & vbNewLine
            names = names & "New Brunswick" & vbNewLine & "Newfoundland" & vbNewLine
            names = names & "Northwest Territories" & vbNewLine & "Nunavut" & vbNewLine
            names = names & "Nova Scotia" & vbNewLine & "Ontario" & vbNewLine
            names = names & "Prince Edward Island" & vbNewLine & "Quebec" & vbNewLine
            names = names & "Saskatchewan" & vbNewLine & "Yukon"
            TextBox1.Text = names
        End If

        'Integers
        If ComboBox1.Text = "Integers" Then
            ' The first and last values are written outside the loop so the last one gets no
            ' trailing vbNewLine; the loop adds 2 through 99, each followed by a break.
            nums = "1" & vbNewLine
            Counter = 2
            Do While Counter <= 99
                nums = nums & Counter.ToString
                nums = nums & vbNewLine
                Counter = Counter + 1
            Loop
            nums = nums & "100"
            TextBox1.Text = nums
        End If

        'Celsius
        If ComboBox1.Text = "Celsius" Then
            ' "&deg;" is the HTML entity for the degree sign. It stays as literal text here and in
            ' the generated output, and a browser shows it as °.
            nums = "100&deg;C" & vbNewLine
            ' Counts down: 100 is written first, the loop adds 99 through -49 with the unit text,
            ' and -50 closes the list, giving 151 lines.
            Counter = 99
            Do While Counter >= -49
                nums = nums & Counter.ToString
                nums = nums & "&deg;C" & vbNewLine
                Counter = Counter - 1
            Loop
            nums = nums & "-50&deg;C"
            TextBox1.Text = nums
        End If

        'Fahrenheit
        If ComboBox1.Text = "Fahrenheit" Then
            ' Counts down from 212 to -60 in the same way, giving 273 lines.
            nums = "212&deg;F" & vbNewLine
            Counter = 211
            Do While Counter >= -59
                nums = nums & Counter.ToString
                nums = nums & "&deg;F" & vbNewLine
                Counter = Counter - 1
            Loop
            nums = nums & "-60&deg;F"
            TextBox1.Text = nums
        End If

        'Years
        If ComboBox1.Text = "Years" Then
            ' 1900 first, 1901 through 2099 from the loop, and 2100 last: 201 lines.
            nums = "1900" & vbNewLine
            Counter = 1901
            Do While Counter <= 2099
                nums = nums & Counter.ToString
                nums = nums & vbNewLine
                Counter = Counter + 1
            Loop
            nums = nums & "2100"
            TextBox1.Text = nums
        End If

        '12 Months
        Dim months As String = ""
        ' Uses its own local months string rather than names or nums; the result in TextBox1 has
        ' the same one-per-line form.
        If ComboBox1.Text = "Months" Then
            months = "January" & vbNewLine & "February" & vbNewLine & "March" & vbNewLine & "April" & vbNewLine
            months = months & "May" & vbNewLine & "June" & vbNewLine & "July" & vbNewLine & "August" & vbNewLine
            months = months & "September" & vbNewLine & "October" & vbNewLine & "November" & vbNewLine & "December"
            TextBox1.Text = months
        End If

        '52 Weeks
        If ComboBox1.Text = "Weeks" Then
            ' Numbers 1 to 52, built like Integers with 51 as the last value from the loop.
            nums = "1" & vbNewLine
            Counter = 2
            Do While Counter <= 51
                nums = nums & Counter.ToString
                nums = nums & vbNewLine
                Counter = Counter + 1
            Loop
            nums = nums & "52"
            TextBox1.Text = nums
        End If

        '31 Days
        If ComboBox1.Text = "Days" Then
            ' Numbers 1 to 31, built the same way with 30 as the last value from the loop.
            nums = "1" & vbNewLine
            Counter = 2
            Do While Counter <= 30
                nums = nums & Counter.ToString
                nums = nums & vbNewLine
                Counter = Counter + 1
            Loop
            nums = nums & "31"
            TextBox1.Text = nums
        End If

        'Dollars
        If ComboBox1.Text = "Dollars" Then
            ' Each amount is built as "$" & n & ".00", so the loop gives $2.00 through $99.00
            ' between the fixed first and last lines.
            nums = "$1.00" & vbNewLine
            Counter = 2
            Do While Counter <= 99
                nums = nums & "$" & Counter.ToString & ".00"
                nums = nums & vbNewLine
                Counter = Counter + 1
            Loop
            nums = nums & "$100.00"
            TextBox1.Text = nums
        End If

        'Days of Week
        If ComboBox1.Text = "Days of the Week" Then
            nums = "Monday" & vbNewLine & "Tuesday" & vbNewLine & "Wednesday" & vbNewLine & "Thursday" & vbNewLine
            nums = nums & "Friday" & vbNewLine & "Saturday" & vbNewLine & "Sunday"
            TextBox1.Text = nums
        End If

        'Time
        If ComboBox1.Text = "Time" Then
            ' Times on the hour from 12:00am through 11:00pm, 24 lines typed out rather than
            ' generated.
            nums = "12:00am" & vbNewLine & "1:00am" & vbNewLine & "2:00am" & vbNewLine & "3:00am" & vbNewLine
            nums = nums & "4:00am" & vbNewLine & "5:00am" & vbNewLine & "6:00am" & vbNewLine & "7:00am" & vbNewLine
            nums = nums & "8:00am" & vbNewLine & "9:00am" & vbNewLine & "10:00am" & vbNewLine & "11:00am" & vbNewLine
            nums = nums & "12:00pm" & vbNewLine & "1:00pm" & vbNewLine & "2:00pm" & vbNewLine & "3:00pm" & vbNewLine
            nums = nums & "4:00pm" & vbNewLine & "5:00pm" & vbNewLine & "6:00pm" & vbNewLine & "7:00pm" & vbNewLine
            nums = nums & "8:00pm" & vbNewLine & "9:00pm" & vbNewLine & "10:00pm" & vbNewLine & "11:00pm"
            TextBox1.Text = nums
        End If

        'Military Time
        If ComboBox1.Text = "Time Military" Then
            ' 24 four-digit hours, starting at 0100 and ending at 2400.
            nums = "0100" & vbNewLine & "0200" & vbNewLine & "0300" & vbNewLine & "0400" & vbNewLine
            nums = nums & "0500" & vbNewLine & "0600" & vbNewLine & "0700" & vbNewLine & "0800" & vbNewLine
            nums = nums & "0900" & vbNewLine & "1000" & vbNewLine & "1100" & vbNewLine & "1200" & vbNewLine
            nums = nums & "1300" & vbNewLine & "1400" & vbNewLine & "1500" & vbNewLine & "1600" & vbNewLine
            nums = nums & "1700" & vbNewLine & "1800" & vbNewLine & "1900" & vbNewLine & "2000" & vbNewLine
            nums = nums & "2100" & vbNewLine & "2200" & vbNewLine & "2300" & vbNewLine & "2400"
            TextBox1.Text = nums
        End If

        'Time Zones
        If ComboBox1.Text = "Time Zones" Then
            ' Each line holds the abbreviation, the name and the UTC offset, and Button1 treats
            ' the whole line as one list item.
            nums = "HST - Hawaiian Standard Time (UTC - 10 hours)" & vbNewLine
            nums = nums & "ALST - Alaskan Standard Time (UTC - 9 hours)" & vbNewLine
            nums = nums & "PST - Pacific Standard Time (UTC - 8 hours)" & vbNewLine
            nums = nums & "ALDT - Alaskan Daylight Time (UTC - 8 hours)" & vbNewLine
            nums = nums & "PDT - Pacific Daylight Time (UTC - 7 hours)" & vbNewLine
            nums = nums & "MST - Mountain Standard Time (UTC - 7 hours)" & vbNewLine
            nums = nums & "MDT - Mountain Daylight Time (UTC - 6 hours)" & vbNewLine
            nums = nums & "CST - Central Standard Time (UTC - 6 hours)" & vbNewLine
            nums = nums & "CDT - Central Daylight Time (UTC - 5 hours)" & vbNewLine
            nums = nums & "EST - Eastern Standard Time (UTC - 5 hours)" & vbNewLine
            nums = nums & "EDT - Eastern Daylight Time (UTC - 4 hours)" & vbNewLine
            nums = nums & "AST - Atlantic Standard Time (UTC - 4 hours)"
            TextBox1.Text = nums
        End If

        'Common Languages
        If ComboBox1.Text = "Common Languages" Then
            ' Typed out in a fixed order; the last name has no trailing line break.
            nums = "Arabic" & vbNewLine & "Bengali" & vbNewLine & "Chinese" & vbNewLine & "English" & vbNewLine
            nums = nums & "French" & vbNewLine & "German" & vbNewLine & "Greek" & vbNewLine
            nums = nums & "Hebrew" & vbNewLine & "Hindi" & vbNewLine & "Italian" & vbNewLine
            nums = nums & "Japanese" & vbNewLine & "Javanese" & vbNewLine & "Mandarin" & vbNewLine & "Portuguese" & vbNewLine
            nums = nums & "Russian" & vbNewLine & "Spanish"
            TextBox1.Text = nums
        End If

        'Countries
        If ComboBox1.Text = "Countries" Then
            ' Names with a comma, such as "Bahamas, The", stay single entries because the list is
            ' later split only on line breaks.
            names = "Afghanistan" & vbNewLine & "Albania" & vbNewLine & "Algeria" & vbNewLine & "Andorra" & vbNewLine
            names = names & "Angola" & vbNewLine & "Antigua And Barbuda" & vbNewLine & "Argentina" & vbNewLine
            names = names & "Armenia" & vbNewLine & "Aruba" & vbNewLine & "Australia" & vbNewLine & "Austria" & vbNewLine
            names = names & "Azerbaijan" & vbNewLine & "Bahamas, The" & vbNewLine & "Bahrain" & vbNewLine
            names = names & "Bangladesh" & vbNewLine & "Barbados" & vbNewLine & "Belarus" & vbNewLine & "Belgium" & vbNewLine
            names = names & "Belize" & vbNewLine & "Benin" & vbNewLine & "Bhutan" & vbNewLine & "Bolivia" & vbNewLine
            names = names & "Bosnia And Herzegovina" & vbNewLine & "Botswana" & vbNewLine & "Brazil" & vbNewLine & "Brunei" & vbNewLine
            names = names & "Bulgaria" & vbNewLine & "Burkina Faso" & vbNewLine & "Burma" & vbNewLine & "Burundi" & vbNewLine
            names = names & "Cambodia" & vbNewLine & "Cameroon" & vbNewLine & "Canada" & vbNewLine & "Cape Verde" & vbNewLine
            names = names & "Central African Republic" & vbNewLine & "Chad" & vbNewLine & "Chile" & vbNewLine & "China" & vbNewLine
            names = names & "Colombia" & vbNewLine & "Comoros" & vbNewLine & "Congo, Democratic Republic of the" & vbNewLine
            names = names & "Congo, Republic of the" & vbNewLine & "Costa Rica" & vbNewLine & "Cote d'Ivoire" & vbNewLine
            names = names & "Croatia" & vbNewLine & "Cuba" & vbNewLine & "Curacao" & vbNewLine & "Cyprus" & vbNewLine
            names = names & "Czech Republic" & vbNewLine & "Denmark" & vbNewLine & "Djibouti" & vbNewLine & "Dominica" & vbNewLine
            names = names & "Dominican Republic" & vbNewLine & "Ecuador" & vbNewLine & "Egypt" & vbNewLine
            names = names & "El Salvador" & vbNewLine & "Equatorial Guinea" & vbNewLine & "Eritrea" & vbNewLine & "Estonia" & vbNewLine
            names = names & "Ethiopia" & vbNewLine & "Fiji" & vbNewLine & "Finland" & vbNewLine & "France" & vbNewLine & "Gabon" & vbNewLine
            names = names & "Gambia, The" & vbNewLine & "Georgia" & vbNewLine & "Germany" & vbNewLine & "Ghana" & vbNewLine
            names = names & "Greece" & vbNewLine & "Grenada" & vbNewLine & "Guatemala" & vbNewLine & "Guinea" & vbNewLine
            names = names & "Guinea-Bissau" & vbNewLine & "Guyana" & vbNewLine & "Haiti" & vbNewLine & "Holy See" & vbNewLine
            names = names & "Honduras" & vbNewLine & "Hong Kong" & vbNewLine & "Hungary" & vbNewLine & "Iceland" & vbNewLine
            names = names & "India" & vbNewLine & "Indonesia" & vbNewLine & "Iran" & vbNewLine & "Iraq" & vbNewLine & "Ireland" & vbNewLine
            names = names & "Israel" & vbNewLine & "Italy" & vbNewLine & "Jamaica" & vbNewLine & "Japan" & vbNewLine
            names = names & "Jordan" & vbNewLine & "Kazakhstan" & vbNewLine & "Kenya" & vbNewLine & "Kiribati" & vbNewLine
            names = names & "Korea, North" & vbNewLine & "Korea, South" & vbNewLine & "Kosovo" & vbNewLine & "Kuwait" & vbNewLine
            names = names & "Kyrgyzstan" & vbNewLine & "Laos" & vbNewLine & "Latvia" & vbNewLine & "Lebanon" & vbNewLine
            names = names & "Lesotho" & vbNewLine & "Liberia" & vbNewLine & "Libya" & vbNewLine & "Liechtenstein" & vbNewLine
            names = names & "Lithuania" & vbNewLine & "Luxembourg" & vbNewLine & "Macau" & vbNewLine & "Macedonia" & vbNewLine
            names = names & "Madagascar" & vbNewLine & "Malawi" & vbNewLine & "Malaysia" & vbNewLine & "Maldives" & vbNewLine
            names = names & "Mali" & vbNewLine & "Malta" & vbNewLine & "Marshall Islands" & vbNewLine & "Mauritania" & vbNewLine
            names = names & "Mauritius" & vbNewLine & "Mexico" & vbNewLine & "Micronesia" & vbNewLine & "Moldova" & vbNewLine
            names = names & "Monaco" & vbNewLine & "Mongolia" & vbNewLine & "Montenegro" & vbNewLine & "Morocco" & vbNewLine
            names = names & "Mozambique" & vbNewLine & "Namibia" & vbNewLine & "Nauru" & vbNewLine & "Nepal" & vbNewLine
            names = names & "Netherlands" & vbNewLine & "Netherlands Antilles" & vbNewLine & "New Zealand" & vbNewLine
            names = names & "Nicaragua" & vbNewLine & "Niger" & vbNewLine & "Nigeria" & vbNewLine
            names = names & "Norway" & vbNewLine & "Oman" & vbNewLine & "Pakistan" & vbNewLine & "Palau" & vbNewLine
            names = names & "Palestinian Territories" & vbNewLine & "Panama" & vbNewLine & "Papua New Guinea" & vbNewLine
            names = names & "Paraguay" & vbNewLine & "Peru" & vbNewLine & "Philippines" & vbNewLine & "Poland" & vbNewLine
            names = names & "Portugal" & vbNewLine & "Qatar" & vbNewLine & "Romania" & vbNewLine & "Russia" & vbNewLine
            names = names & "Rwanda" & vbNewLine & "Saint Kitts and Nevis" & vbNewLine & "Saint Lucia" & vbNewLine
            names = names & "Saint Vincent and the Grenadines" & vbNewLine & "Samoa" & vbNewLine & "San Marino" & vbNewLine
            names = names & "Sao Tome and Principe" & vbNewLine & "Saudi Arabia" & vbNewLine & "Senegal" & vbNewLine
            names = names & "Serbia" & vbNewLine & "Seychelles" & vbNewLine & "Sierra Leone" & vbNewLine & "Singapore" & vbNewLine
            names = names & "Sint Maarten" & vbNewLine & "Slovakia" & vbNewLine & "Slovenia" & vbNewLine & "Solomon Islands" & vbNewLine
            names = names & "Somalia" & vbNewLine & "South Africa" & vbNewLine & "South Sudan" & vbNewLine
            names = names & "Spain" & vbNewLine & "Sri Lanka" & vbNewLine & "Sudan" & vbNewLine & "Suriname" & vbNewLine
            names = names & "Swaziland" & vbNewLine & "Sweden" & vbNewLine & "Switzerland" & vbNewLine & "Syria" & vbNewLine
            names = names & "Taiwan" & vbNewLine & "Tajikistan" & vbNewLine & "Tanzania" & vbNewLine & "Thailand" & vbNewLine
            names = names & "Timor-Leste" & vbNewLine & "Togo" & vbNewLine & "Tonga" & vbNewLine & "Trinidad and Tobago" & vbNewLine
            names = names & "Tunisia" & vbNewLine & "Turkey" & vbNewLine & "Turkmenistan" & vbNewLine & "Tuvalu" & vbNewLine
            names = names & "Uganda" & vbNewLine & "Ukraine" & vbNewLine & "United Arab Emirates" & vbNewLine
            names = names & "United Kingdom" & vbNewLine & "Uruguay" & vbNewLine & "Uzbekistan" & vbNewLine
            names = names & "Vanuatu" & vbNewLine & "Venezuela" & vbNewLine & "Vietnam" & vbNewLine & "Yemen" & vbNewLine
            names = names & "Zambia" & vbNewLine & "Zimbabwe"
            TextBox1.Text = names
        End If

    End Sub

    ''' <summary>
    ''' Turns TextBox1 into the final output. After the checks, the text is split on line breaks,
    ''' each entry is wrapped according to the ListBox1 selection, htmltop and htmlbottom enclose
    ''' the result, and the text is placed in Form2's TextBox1. A failed check shows a message and
    ''' returns before anything is built.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        'Confirmation - Plain Text List
        If String.IsNullOrWhiteSpace(TextBox1.Text) Then
            MessageBox.Show("Please create your plain text list before clicking this button!")
            Exit Sub
        End If

        'Confirmation - Preceding/Following Text
        If (String.IsNullOrWhiteSpace(TextBox2.Text) And String.IsNullOrWhiteSpace(TextBox3.Text)) Then
            ' The check fails only when both boxes are blank or whitespace; text in either one is
            ' enough. For list types other than CUSTOM LIST, TextBox2 and TextBox3 hold the copied
            ' html fields, so this passes whenever the chosen type has a prefix or a suffix.
            MessageBox.Show("Your need preceding and/or following text before clicking this button!")
            Exit Sub
        End If

        'Confirmation - Preceding Text can't contain "^" because "^" is used for a script.
        ' Every "^" in the finished output is removed at the end, including any typed into the
        ' preceding or following text. That is why all three boxes reject it rather than let it
        ' disappear silently.
        If TextBox2.Text.IndexOf("^") <> -1 Then
            MessageBox.Show("Your 'preceding' text cannot contain this character: ^")
            Exit Sub
        End If

        'Confirmation - Following Text can't contain "^" because "^" is used for a script.
        If TextBox3.Text.IndexOf("^") <> -1 Then
            MessageBox.Show("Your 'following' text cannot contain this character: ^")
            Exit Sub
        End If

        'Confirmation - The text list can't contain "^" because "^" is used for a script.
        If TextBox1.Text.IndexOf("^") <> -1 Then
            MessageBox.Show("Your 'plain text' cannot contain this character: ^")
            Exit Sub
        End If

        'This redefines "nums" in case the user makes a custom list. If they do, "nums" was not defined yet.
        nums = TextBox1.Text.Replace(vbNewLine, vbLf).Replace(vbLf, vbNewLine)

        'This records which ListBox selection was used. In the event that the user changed the selection, this will remember it.
        Dim CurrentListSelection As String
        ' Read once here so the Select Case below compares against the selection that was active
        ' when the button was clicked.
        CurrentListSelection = ListBox1.Text

        Dim done As Integer = 0
        Dim entry As String
        ' The added vbNewLine makes sure the last entry is also followed by a separator, so the
        ' loop cuts it off like any other; "a" becomes "a^^" after the Replace below.
        Dim templist1 As String = nums & vbNewLine
        ' The output starts with the opening wrapper of the chosen type, for example "<ul>" plus a
        ' line break, or an empty string for Bulleted List and CUSTOM LIST.
        Dim endresult1 As String = htmltop

        ' Each line break becomes the two-character mark "^^", which is why "^" is refused in all
        ' three input boxes above.
        templist1 = templist1.Replace(vbNewLine, "^^")
        ' The four-mark run is replaced until none is left, so any number of line breaks in a row
        ' becomes one separator and no empty entry is produced.
        Do While templist1.IndexOf("^^^^") <> -1
            templist1 = templist1.Replace("^^^^", "^^")
        Loop

        ' Each pass cuts off one entry and appends its wrapped form, until no "^^" remains. Trace
        ' for "Red" and "Blue": "Red^^Blue^^" gives "Red" and leaves "^Blue^^", which gives
        ' "^Blue" and leaves "^", where the loop stops.
        Do While done = 0

            ' When no separator is left, the list is closed with htmlbottom and the loop ends.
            If templist1.IndexOf("^^") = -1 Then
                endresult1 = endresult1 & htmlbottom
                done = 1
                Exit Do
            End If
            ' A line break at the very start of the text yields an empty entry here, because the
            ' collapse above only merges runs of breaks and does not remove a leading one.
            entry = templist1.Substring(0, templist1.IndexOf("^^"))
            ' Mid is 1-based while IndexOf is 0-based, so start IndexOf + 2 lands on the second
            ' "^" of the mark. The remainder therefore begins with one "^", every entry after the
            ' first carries it, and the Replace after the loop removes it.
            templist1 = Mid(templist1, templist1.IndexOf("^^") + 2)

            Select Case CurrentListSelection
                ' This type ignores htmlbefore, htmlafter and both boxes, and puts the entry into
                ' both the value attribute and the visible text. "Blue" ends up as <option
                ' value="Blue">Blue</option> once the "^" marks are stripped.
                Case "Select List (With Values)"
                    endresult1 = endresult1 & "<option value=""" & entry & """>" & entry & "</option>" & vbNewLine
                Case "CUSTOM LIST"
                    ' Only CUSTOM LIST uses the user's text from TextBox2 and TextBox3 directly,
                    ' and it adds a line break after each entry itself.
                    endresult1 = endresult1 & TextBox2.Text & entry & TextBox3.Text & vbNewLine
                Case Else
                    ' All other types use the fields set by ListBox1_SelectedIndexChanged, not the
                    ' boxes. In each type set there, htmlafter already ends with its own line
                    ' break.
                    endresult1 = endresult1 & htmlbefore & entry & htmlafter
            End Select

        Loop

        'Remove "^" signs that may have been put into the list for a code using "Alphabetical Order" feature.
        endresult1 = endresult1.Replace("^", "")

        'Send the HTML list to Form2
        Form2.Activate()
        ' Form2 is used through the project's default form instance, and its TextBox1 is
        ' overwritten with the whole result each time.
        Form2.Show()
        Form2.TextBox1.Text = endresult1

    End Sub

    ''' <summary>
    ''' Sets the four html fields for the selected list type and copies the per-entry prefix and
    ''' suffix into TextBox2 and TextBox3. Both boxes are locked first and only CUSTOM LIST unlocks
    ''' them. A selection that matches no case keeps the previous field values but still copies them
    ''' into the boxes.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

        'Make these boxes read-only by default. These boxes are only editable by the user when choosing options from a certain HTML list-type.
        TextBox2.ReadOnly = True
        TextBox3.ReadOnly = True

        'Define HTML output
        Select Case ListBox1.Text
            Case "Select List (With Values)"
                ' The "example" value is only shown in TextBox2; Button1 builds this type's
                ' options from the entry itself and does not read htmlbefore for it.
                htmlbefore = "<option value=""example"">"
                htmlafter = "</option>" & vbNewLine
                ' The doubled quotes produce an empty name="" attribute in the output, followed by
                ' a line break.
                htmltop = "<select name=""""> " & vbNewLine
                htmlbottom = "</select>"
            Case "Select List (With Blank Values)"
                ' Button1 uses this prefix for every entry, so each option gets value="".
                htmlbefore = "<option value="""">"
                htmlafter = "</option>" & vbNewLine
                htmltop = "<select name=""""> " & vbNewLine
                htmlbottom = "</select>"
            Case "Select List (Without Values)"
                ' Each option gets no value attribute, only the entry as text.
                htmlbefore = "<option>"
                htmlafter = "</option>" & vbNewLine
                htmltop = "<select name=""""> " & vbNewLine
                htmlbottom = "</select>"
            Case "Unordered List (Bulleted)"
                htmlbefore = "<li>"
                htmlafter = "</li>" & vbNewLine
                htmltop = "<ul>" & vbNewLine
                htmlbottom = "</ul>"
            Case "Ordered List (Numbers)"
                htmlbefore = "<li>"
                htmlafter = "</li>" & vbNewLine
                ' The three ordered types differ only in the type attribute: "1", "A" or "a".
                htmltop = "<ol type=""1"">" & vbNewLine
                htmlbottom = "</ol>"
            Case "Ordered List (Capital Letters)"
                htmlbefore = "<li>"
                htmlafter = "</li>" & vbNewLine
                htmltop = "<ol type=""A"">" & vbNewLine
                htmlbottom = "</ol>"
            Case "Ordered List (Lowercase Letters)"
                htmlbefore = "<li>"
                htmlafter = "</li>" & vbNewLine
                htmltop = "<ol type=""a"">" & vbNewLine
                htmlbottom = "</ol>"
            Case "Bulleted List"
                ' "&#8226;" is the HTML character reference for a bullet. This type has no
                ' wrapping element, and each line ends with "<br>".
                htmlbefore = "&#8226; "
                htmlafter = "<br>" & vbNewLine
                ' With both wrappers empty, the output is only the bullet lines.
                htmltop = ""
                htmlbottom = ""
            Case "CUSTOM LIST"
                ' All four fields are blank because Button1 builds this type from TextBox2 and
                ' TextBox3. The lines after the Select then clear both boxes, which stay editable
                ' for the user's own text.
                htmlbefore = ""
                htmlafter = ""
                htmltop = ""
                htmlbottom = ""
                TextBox2.ReadOnly = False
                TextBox3.ReadOnly = False
        End Select

        'Send the selected ListBox values to certain Textboxes automatically. The user can change these values.
        TextBox2.Text = htmlbefore
        TextBox3.Text = htmlafter

    End Sub

    ''' <summary>
    ''' Shows Form3 through its default instance; nothing is passed to it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form3.Activate()
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Prepares the form on first display by selecting a default list type and then resetting the
    ''' shared markup fields.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Setting SelectedIndex raises ListBox1_SelectedIndexChanged, which sets the four fields
        ' and fills TextBox2 and TextBox3 for item 8 before the lines below run.
        ListBox1.SelectedIndex = 8

        ' These blanks run after that handler, so they win. Until another list type is chosen,
        ' Button1 adds no wrapper, and types built from htmlbefore and htmlafter get no per-entry
        ' markup, while the boxes keep the text the handler put in them.
        htmlbefore = ""

        htmlafter = ""

        htmltop = ""

        htmlbottom = ""

        ' Both boxes become editable here whichever type item 8 is, even if the handler locked
        ' them.
        TextBox2.ReadOnly = False
        TextBox3.ReadOnly = False

    End Sub

    ''' <summary>
    ''' Rewrites TextBox1 in place according to ComboBox2: uppercase, lowercase, capitalized words,
    ''' or sorted lines for any other choice. The checks come first, and a failed check leaves
    ''' TextBox1 unchanged.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        'Confirmation - Plain Text List
        If String.IsNullOrWhiteSpace(TextBox1.Text) Then
            MessageBox.Show("Please create your plain text list before choosing from this menu!")
            Exit Sub
        End If

        'Confirmation - Plain Text List - cannot contain "^"
        If TextBox1.Text.IndexOf("^") <> -1 Then
            MessageBox.Show("Your 'plain text' cannot contain this character: ^")
            Exit Sub
        End If

        Select Case ComboBox2.Text

            Case "Uppercase"
                TextBox1.Text = UCase(TextBox1.Text)
                Exit Sub
            Case "Lowercase"
                TextBox1.Text = LCase(TextBox1.Text)
                Exit Sub
            Case "Capitalize All Words"
                ' ProperCase capitalizes the first letter of each word and lowercases the rest, so
                ' "NEW york" becomes "New York".
                TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.ProperCase)
                Exit Sub

            ' Any text not matched above, not only "Alphabetical Order", runs the sort.
            Case Else '"Alphabetical Order"

                'Variable definitions
                nums = TextBox1.Text.Replace(vbNewLine, vbLf).Replace(vbLf, vbNewLine)
                Dim done As Integer = 0
                ' lineCount counts the stored lines and is also the index of the last one, because
                ' it is incremented before each store.
                Dim lineCount As Integer = 0
                Dim i As Integer
                Dim entry As String
                Dim templist As String
                ' Slot 0 is never filled, so at most 99,999 lines fit. A longer list fails at the
                ' store into lines.
                Dim lines(99999) As String ' 100k indexes in the array should be enough
                Dim endresult As String
                templist = nums
                ' Two line breaks in a row mean there is a blank line. A single trailing line
                ' break does not match.
                'Confirmation - Plain Text List - cannot contain blank lines (a trailing carriage return is okay)
                If templist.IndexOf(vbNewLine & vbNewLine) <> -1 Then
                    MessageBox.Show("Please remove blank lines from the text list!")
                    ' Exit Select leaves the handler, since nothing follows the Select.
                    Exit Select
                End If

                'Script starts
                templist = templist.Replace(vbNewLine, "^^") ' give each line a label
                templist = templist & "^^" ' add an extra label so it will grab the last value
                ' A single Replace is enough here. Blank lines were rejected above, so the only
                ' run of four marks comes from a trailing line break next to the added one.
                templist = templist.Replace("^^^^", "^^") ' if there are too many labels, remove extras
                'If user does not make list alphabetical before hand, put each line into an array
                Do While done = 0
                    If templist.IndexOf("^^") = -1 Then
                        done = 1
                        Exit Do
                    End If
                    entry = templist.Substring(0, templist.IndexOf("^^"))
                    ' In this loop the start IndexOf + 3 in 1-based Mid skips both marks, so
                    ' stored entries keep no "^".
                    templist = Mid(templist, templist.IndexOf("^^") + 3)
                    ' Trim removes spaces from the start of the remainder, so every line after the
                    ' first loses its leading spaces. The trailing "^^" keeps the end of the last
                    ' line from being trimmed.
                    templist = Trim(templist)
                    lineCount = lineCount + 1
                    lines(lineCount) = entry
                Loop
                ' After this the array runs from 0 to lineCount, and slot 0 is still Nothing.
                ReDim Preserve lines(lineCount) ' Clears the excess space in the array
                ' The default string comparison sorts Nothing before every string, so the empty
                ' slot stays at index 0 and the lines stay in 1 to lineCount.
                Array.Sort(lines) ' Alphabetizes the array
                endresult = "" ' Re-create the list with alphabetic values
                ' Starting at 1 skips the empty slot 0. Trace: "pear" and "apple" are stored in
                ' slots 1 and 2, sorted to "apple" and "pear", and written back as "apple", a line
                ' break, "pear", a line break.
                For i = 1 To lineCount ' For each Value in the array...
                    ' Every line, the last included, gets a vbNewLine, so the sorted text ends
                    ' with a line break. A later sort accepts that, because one trailing break is
                    ' not a blank line.
                    endresult = endresult & lines(i) & vbNewLine
                Next i
                TextBox1.Text = endresult

        End Select

    End Sub

End Class
