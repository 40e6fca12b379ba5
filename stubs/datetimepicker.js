// Stand-in for the outside calendar script that the page loads for NewCal: a date input next to the field,
// whose pick is written back into the field as dd/mm/yyyy.
function NewCal(fieldId, format) {
    var field = document.getElementById(fieldId), picker = document.createElement('input'), parts = field.value.split('/');
    if (field.nextSibling && field.nextSibling.type === 'date') return;
    picker.type = 'date';
    if (parts.length === 3) picker.value = parts[2] + '-' + parts[1] + '-' + parts[0];
    picker.onchange = function () {
        parts = picker.value.split('-');
        if (parts.length === 3) field.value = parts[2] + '/' + parts[1] + '/' + parts[0];
        picker.remove();
    };
    field.parentNode.insertBefore(picker, field.nextSibling);
    picker.focus();
}
