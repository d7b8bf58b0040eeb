<%@ Page %>
<!DOCTYPE html>
<html>
<head><title>Mobile site</title></head>
<body>This is the mobile site.</body>
</html>
