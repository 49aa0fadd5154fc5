// TabNext(field, 'down' or 'up', length, nextField), called on key down and key up: moves the
// focus to nextField once a key has filled field to length characters.
var tabNextLength = 0;

function TabNext(field, direction, length, nextField) {
    if (direction == 'down') {
        tabNextLength = field.value.length;
    } else if (field.value.length != tabNextLength && field.value.length == length) {
        nextField.focus();
    }
}
