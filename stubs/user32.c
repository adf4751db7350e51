/*
 * Stand-in for Windows' user32.dll under Mono: Mono loads DllImport("user32") as
 * libuser32.so. There is no Win32 window manager here (Mono's WinForms keeps its own
 * windows), so every function gives the plain answer Windows would give when it has
 * nothing to find or simply succeeds. Only the functions the program calls are here.
 * Declared in basBackupKingX.vb / cBackupItem.vb but never called, so left out: SetParent,
 * LockWindowUpdate, GetDesktopWindow, SetFocus, DestroyWindow, IsWindowEnabled, MoveWindow,
 * SetWindowLongA, GetWindowLongA, CallWindowProcA, GetForegroundWindow.
 * Handles are int32 in the VB declarations (IntPtr in GalroRo's SendMessageA); the
 * parameters that can be either are taken as intptr_t.
 */
#include <stdint.h>
#include <stdlib.h>

/* HWND FindWindowA(LPCSTR lpClassName, LPCSTR lpWindowName): no such window: 0. */
int32_t FindWindowA(const char *lpClassName, const char *lpWindowName)
{
    (void)lpClassName; (void)lpWindowName;
    return 0;
}

/* LRESULT SendMessageA(HWND, UINT, WPARAM, LPARAM): nobody else receives it, so 0, except for
 * the tree-view item state that GalroRo's MTriStateFolder keeps in the native tree: TVM_SETITEM
 * stores an item's state bits per item handle and TVM_GETITEM reads them back. lParam is then a
 * TVITEM as GalroRo declares it (Mask, hItem, State, StateMask, ...). */
#define TVM_GETITEM 0x110C
#define TVM_SETITEM 0x110D
typedef struct { int32_t mask; intptr_t hItem; int32_t state; int32_t stateMask; } TVITEM;
typedef struct { intptr_t hItem; int32_t state; } ITEMSTATE;
static ITEMSTATE *items;
static int itemCount, itemCap;

static ITEMSTATE *find_item(intptr_t hItem, int add)
{
    for (int i = 0; i < itemCount; i++)
        if (items[i].hItem == hItem) return &items[i];
    if (!add) return 0;
    if (itemCount == itemCap) {
        itemCap = itemCap ? itemCap * 2 : 256;
        items = realloc(items, itemCap * sizeof *items);
    }
    items[itemCount].hItem = hItem;
    items[itemCount].state = 0;
    return &items[itemCount++];
}

intptr_t SendMessageA(intptr_t hWnd, int32_t Msg, intptr_t wParam, intptr_t lParam)
{
    TVITEM *tv = (TVITEM *)lParam;
    ITEMSTATE *it;
    (void)hWnd; (void)wParam;
    if (Msg == TVM_SETITEM && tv) {
        it = find_item(tv->hItem, 1);
        it->state = (it->state & ~tv->stateMask) | (tv->state & tv->stateMask);
        return 1;
    }
    if (Msg == TVM_GETITEM && tv) {
        it = find_item(tv->hItem, 0);
        tv->state = it ? it->state & tv->stateMask : 0;
        return 1;
    }
    return 0;
}

/* BOOL SetForegroundWindow(HWND) */
int32_t SetForegroundWindow(int32_t hWnd) { (void)hWnd; return 1; }

/* BOOL AnimateWindow(HWND, DWORD dwTime, DWORD dwFlags) */
int32_t AnimateWindow(int32_t hWnd, int32_t dwTime, int32_t dwFlags)
{
    (void)hWnd; (void)dwTime; (void)dwFlags;
    return 1;
}

/* HMENU GetSystemMenu(HWND, BOOL bRevert): a nonzero fake menu handle. */
int32_t GetSystemMenu(int32_t hWnd, int32_t bRevert)
{
    (void)hWnd; (void)bRevert;
    return 0x5A5A;
}

/* BOOL RemoveMenu(HMENU, UINT uPosition, UINT uFlags) */
int32_t RemoveMenu(int32_t hMenu, int32_t uPosition, int32_t uFlags)
{
    (void)hMenu; (void)uPosition; (void)uFlags;
    return 1;
}

/* BOOL AppendMenuA(HMENU, UINT uFlags, UINT_PTR uIDNewItem, LPCSTR lpNewItem) */
int32_t AppendMenuA(int32_t hMenu, int32_t uFlags, int32_t uIDNewItem, const char *lpNewItem)
{
    (void)hMenu; (void)uFlags; (void)uIDNewItem; (void)lpNewItem;
    return 1;
}

/* SHORT GetKeyState(int nVirtKey): no key is down: 0. */
int16_t GetKeyState(int32_t nVirtKey) { (void)nVirtKey; return 0; }

/* BOOL RegisterHotKey(HWND, int id, UINT fsModifiers, UINT vk) */
int32_t RegisterHotKey(int32_t hWnd, int32_t id, int32_t fsModifiers, int32_t vk)
{
    (void)hWnd; (void)id; (void)fsModifiers; (void)vk;
    return 1;
}

/* BOOL UnregisterHotKey(HWND, int id) */
int32_t UnregisterHotKey(int32_t hWnd, int32_t id) { (void)hWnd; (void)id; return 1; }

/* BOOL ShowWindow(HWND, int nCmdShow): the result is "was it visible before"; nothing was. */
int32_t ShowWindow(int32_t hWnd, int32_t nCmdShow) { (void)hWnd; (void)nCmdShow; return 0; }

/* BOOL SetWindowTextA(HWND, LPCSTR) */
int32_t SetWindowTextA(int32_t hWnd, const char *lpString)
{
    (void)hWnd; (void)lpString;
    return 1;
}

/* HWND GetParent(HWND): no parent: 0. */
int32_t GetParent(int32_t hWnd) { (void)hWnd; return 0; }

/* HWND GetWindow(HWND, UINT uCmd): no next window: 0 (ends InstanceToWnd's walk). */
int32_t GetWindow(int32_t hWnd, int32_t uCmd) { (void)hWnd; (void)uCmd; return 0; }

/* DWORD GetWindowThreadProcessId(HWND, LPDWORD lpdwProcessId): no such window: 0, pid 0. */
int32_t GetWindowThreadProcessId(int32_t hWnd, int32_t *lpdwProcessId)
{
    (void)hWnd;
    if (lpdwProcessId != 0)
        *lpdwProcessId = 0;
    return 0;
}
