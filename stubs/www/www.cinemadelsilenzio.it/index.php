<html>
<head><title>Il cinema del silenzio - Amarcord</title></head>
<body>
<H1 class=firstHeading>Amarcord</H1>
<p>Regia: Federico Fellini. Anno: 1973. Genere: Commedia / Drammatico.</p>
</body>
</html>
