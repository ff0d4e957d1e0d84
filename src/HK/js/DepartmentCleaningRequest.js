// The Department Cleaning Request page's browser script. The UpdatePanel replaces its content on
// every async postback, so the handlers are bound on the document.

function ShowError(type, text) {
    alert(type + ': ' + text);
}

function Todatepicker() {
    $('#txtRequestedDate, #txtToDate').datepicker({ dateFormat: 'dd/mm/yy' });
}

function PopupRequest() {
    $('#divpopup, #btajaxsave, #btnCancelSave').show();
    $('#btnAddReq').hide();
}

function CancelRequest() {
    $('#divpopup, #btajaxsave, #btnCancelSave').hide();
    $('#btnAddReq').show();
    $('#txtSaveLocationReq, #hidSaveLocationCodeReq, #txtSaveNursingStationReq, #hidSaveNursingStationCodeReq, #txtSaveBedReq, #hidSaveBedCodeReq, #txtRemarks').val('');
    $('#chkLowPriority, #chkHighPriority').prop('checked', false);
    $('#BedCodeList, #LocationCodeList, #NursingStationCodeList').remove();
}

function CallPageMethod(name, paramData, done) {
    $.ajax({
        type: 'POST', url: 'DepartmentCleaningRequest.aspx/' + name, contentType: 'application/json; charset=utf-8',
        dataType: 'json', data: JSON.stringify({ paramData: paramData }),
        success: function (answer) { done(answer.d); },
        error: function () { ShowError('Error', 'The server did not answer'); }
    });
}

// Shows LoadAjax's list of the given Type under the box, while the box still holds the text it was asked for.
function LoadList(box, type) {
    var filter = $(box).val();
    CallPageMethod('LoadAjax', { Type: type, sFilter: filter, sNsCode: $('#hidSaveNursingStationCodeReq').val() }, function (list) {
        if ($(box).val() !== filter) return;
        var at = $(box).offset();
        $('#' + type + 'List').remove();
        $('<div>', { id: type + 'List', css: { position: 'absolute', zIndex: 100, background: '#fff', border: '1px solid #999' } })
            .html(list).insertAfter(box).offset({ top: at.top + $(box).outerHeight(), left: at.left });
    });
}

function InsertBedDetails(bedNo, bedCode) {
    $('#txtSaveBedReq').val(bedNo);
    $('#hidSaveBedCodeReq').val(bedCode);
    $('#BedCodeList').remove();
}

function InsertNursingStationDetails(name, code) {
    $('#txtSaveNursingStationReq').val(name);
    $('#hidSaveNursingStationCodeReq').val(code);
    $('#NursingStationCodeList').remove();
}

function InsertLocationDetails(name, code) {
    $('#txtSaveLocationReq').val(name);
    $('#hidSaveLocationCodeReq').val(code);
    $('#LocationCodeList').remove();
}

function SaveRequest() {
    var loCode = $('#chkLocation').is(':checked') ? $('#hidSaveLocationCodeReq').val() : '';
    var bdCode = $('#chkBed').is(':checked') ? $('#hidSaveBedCodeReq').val() : '';
    if (loCode === '' && bdCode === '') {
        ShowError('Warning', 'Select A Location Or A Bed');
        return;
    }
    CallPageMethod('GetSaved', {
        rDate: $('#txtReqDate').val(), loCode: loCode, bdCode: bdCode,
        rMark: $('#txtRemarks').val(), pRior: $('#chkLowPriority').is(':checked') ? '1' : '0'
    }, function (answer) {
        if (answer.STATUS === '1') {
            ShowError('Success', 'Request Saved');
            CancelRequest();
            $('#btnSearch').click();
        } else if (answer.PENDING === '1') {
            ShowError('Warning', 'A Request For It Is Still Pending');
        } else {
            ShowError('Error', 'Request Not Saved');
        }
    });
}

$(document)
    .on('click', '#btnTemp', function () { $('#btnSearch').click(); })
    .on('click', '#btnCancel', function () { $('#txtLocationToClean').val(''); })
    .on('click', '#btnCancelSave', CancelRequest)
    .on('click', '#btajaxsave', function (e) { e.preventDefault(); SaveRequest(); })
    .on('input', '#txtSaveBedReq', function () { $('#hidSaveBedCodeReq').val(''); LoadList(this, 'BedCode'); })
    .on('input', '#txtSaveLocationReq', function () { $('#hidSaveLocationCodeReq').val(''); LoadList(this, 'LocationCode'); })
    .on('input', '#txtSaveNursingStationReq', function () { $('#hidSaveNursingStationCodeReq').val(''); LoadList(this, 'NursingStationCode'); });

$(function () {
    Todatepicker();
    Sys.WebForms.PageRequestManager.getInstance().add_endRequest(Todatepicker);
});
