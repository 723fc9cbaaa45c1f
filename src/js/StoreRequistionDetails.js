// Client script of the Requisition Status page (Indent/StoreRequisitionDetails.aspx).

// Date pickers on the search bar's date inputs, in the dd/MM/yyyy that the page reads.
function DateShow() {
    $("#txtFromDate, #txtToDate").datepicker({ dateFormat: "dd/mm/yy" });
}

// Shows the message to the user in a dialog with the given title.
function ShowError(title, message) {
    $("<div></div>").text(message).dialog({
        title: title,
        modal: true,
        buttons: { OK: function () { $(this).dialog("close"); } }
    });
}

// Switches between the requisition table and the pending-search bar.
function ChagePageView() {
    $("#dvProductGroupTable, #tblPendingSearch").toggle();
}
