// The site's own script functions.

// Called on keyup of one of three lookup fields (default.aspx): while the first field has text,
// the other two are disabled; when it is empty again, they are enabled.
function inabilitar(a, b, c) {
    var uno = document.getElementById(a);
    var lleno = uno != null && uno.value.length > 0;
    var otros = [b, c];
    for (var i = 0; i < otros.length; i++) {
        var campo = document.getElementById(otros[i]);
        if (campo != null) campo.disabled = lleno;
    }
}
