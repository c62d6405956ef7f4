/*
 * Stand-in for the Windows API entry points (user32, kernel32) that LINER1 declares and Mono
 * lacks. Mono loads this library in their place through the dllmap in src/App.config.
 * There is no Windows message loop here, so the CBT hook is registered but never called:
 * SetWindowsHookExA hands back a non-zero handle so that the program goes on to its MsgBox.
 */
#include <stdint.h>
#include <pthread.h>

static int next_hook = 0;

int SetWindowsHookExA(int idHook, void *lpfn, void *hMod, int dwThreadId)
{
    return lpfn ? ++next_hook : 0;
}

int UnhookWindowsHookEx(int hHook)
{
    return hHook != 0;
}

int GetCurrentThreadId(void)
{
    return (int)(intptr_t)pthread_self();
}

intptr_t GetWindowLongA(void *hWnd, int nIndex)
{
    return 0;
}
