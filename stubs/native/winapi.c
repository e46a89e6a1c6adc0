/*
 * winapi.c - STAND-IN / TEST DOUBLE, not the real Windows user32.dll/kernel32.dll.
 *
 * The program's Z_.MsgboxCH (src/Z_sub.vb) declares a few Windows API
 * functions with `Declare ... Lib "user32"` / `Lib "kernel32"`.  They do not
 * exist on Linux, so Mono throws DllNotFoundException.  Built twice, as
 * libuser32.so and libkernel32.so (Mono finds them on LD_LIBRARY_PATH), this
 * file gives functions of those names that do nothing and return 0, so
 * MsgboxCH goes on to its plain MsgBox.  Only the functions the program calls
 * are here.
 *
 * Build: gcc -shared -fPIC -DSTUB_USER32   -o libuser32.so   winapi.c
 *        gcc -shared -fPIC -DSTUB_KERNEL32 -o libkernel32.so winapi.c
 */
#include <stdint.h>

#ifdef STUB_USER32
/* HWND FindWindowA(LPCSTR lpClassName, LPCSTR lpWindowName) */
intptr_t FindWindowA(const char *cls, const char *name) { (void)cls; (void)name; return 0; }

/* LONG GetWindowLongA(HWND hWnd, int nIndex) */
int32_t GetWindowLongA(intptr_t hwnd, int32_t index) { (void)hwnd; (void)index; return 0; }

/* HHOOK SetWindowsHookExA(int idHook, HOOKPROC lpfn, HINSTANCE hmod, DWORD dwThreadId) */
intptr_t SetWindowsHookExA(int32_t id, void *proc, intptr_t hmod, int32_t thread)
{ (void)id; (void)proc; (void)hmod; (void)thread; return 0; }

/* BOOL UnhookWindowsHookEx(HHOOK hhk) */
int32_t UnhookWindowsHookEx(intptr_t hook) { (void)hook; return 0; }

/* BOOL SetWindowPos(HWND, HWND hWndInsertAfter, int X, int Y, int cx, int cy, UINT uFlags) */
int32_t SetWindowPos(intptr_t hwnd, intptr_t after, int32_t x, int32_t y, int32_t cx, int32_t cy, int32_t flags)
{ (void)hwnd; (void)after; (void)x; (void)y; (void)cx; (void)cy; (void)flags; return 0; }

/* BOOL GetWindowRect(HWND hWnd, LPRECT lpRect) - the RECT is left as passed in */
int32_t GetWindowRect(intptr_t hwnd, void *rect) { (void)hwnd; (void)rect; return 0; }
#endif

#ifdef STUB_KERNEL32
/* DWORD GetCurrentThreadId(void) */
uint32_t GetCurrentThreadId(void) { return 0; }
#endif
