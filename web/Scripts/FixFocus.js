// Keeps the focus on the control that had it when an UpdatePanel refreshes (partial postback).
var lastFocusedControlId = "";

function focusHandler(e) {
    var target = e.target || e.srcElement;
    if (target && target.id) lastFocusedControlId = target.id;
}

function appInit() {
    if (document.addEventListener) document.addEventListener("focus", focusHandler, true);
    if (typeof Sys !== "undefined" && Sys.WebForms && Sys.WebForms.PageRequestManager) {
        Sys.WebForms.PageRequestManager.getInstance().add_pageLoaded(function () {
            if (lastFocusedControlId !== "") {
                var el = document.getElementById(lastFocusedControlId);
                if (el && el.focus) el.focus();
            }
        });
    }
}

if (typeof Sys !== "undefined" && Sys.Application) {
    Sys.Application.add_init(appInit);
} else if (window.addEventListener) {
    window.addEventListener("load", appInit);
}
