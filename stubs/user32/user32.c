/* Stand-in for the four Windows user32.dll calls that Main_Load makes (GetSystemMenu,
 * GetMenuItemCount, RemoveMenu, DrawMenuBar). It keeps a system menu of the standard seven
 * items for each window, gives its count, removes an item by position and succeeds on a
 * redraw. Mono maps user32.dll to this library through the <dllmap> in App.config. */
#include <stdint.h>

#define MAX_WINDOWS 64
#define MF_BYPOSITION 0x400

struct menu { intptr_t hwnd; int count; };

static struct menu menus[MAX_WINDOWS];
static int used;

intptr_t GetSystemMenu(intptr_t hwnd, int bRevert)
{
    int i;
    for (i = 0; i < used; i++)
        if (menus[i].hwnd == hwnd)
            break;
    if (i == used) {
        if (used == MAX_WINDOWS)
            return 0;
        menus[used].hwnd = hwnd;
        menus[used].count = 7;
        used++;
    }
    /* Restore, Move, Size, Minimize, Maximize, separator, Close. */
    if (bRevert)
        menus[i].count = 7;
    return (intptr_t)&menus[i];
}

int GetMenuItemCount(intptr_t hMenu)
{
    return hMenu ? ((struct menu *)hMenu)->count : -1;
}

int RemoveMenu(intptr_t hMenu, int nPosition, int wFlags)
{
    struct menu *m = (struct menu *)hMenu;
    if (!m || !(wFlags & MF_BYPOSITION) || nPosition < 0 || nPosition >= m->count)
        return 0;
    m->count--;
    return 1;
}

intptr_t DrawMenuBar(intptr_t hwnd)
{
    return 1;
}
